Partial Class frmSetting_Layout
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4, DataGridViewCellStyle5, DataGridViewCellStyle6, DataGridViewCellStyle7, DataGridViewCellStyle8, DataGridViewCellStyle9, DataGridViewCellStyle10, DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle64 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle65 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSetting_Layout))
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle5 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle6 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle7 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle8 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle9 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle10 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle11 = New System.Windows.Forms.DataGridViewCellStyle
        Me.grbProperties = New System.Windows.Forms.GroupBox
        Me.pnlProperties = New System.Windows.Forms.Panel
        Me.txtLayoutindex = New System.Windows.Forms.TextBox
        Me.lblLayoutIndex = New System.Windows.Forms.Label
        Me.txtLocationY = New System.Windows.Forms.TextBox
        Me.txtLocationX = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.cboBackStyle = New System.Windows.Forms.ComboBox
        Me.lblBlackStyle = New System.Windows.Forms.Label
        Me.btnBackColor = New System.Windows.Forms.Button
        Me.txtImage = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.btnImage = New System.Windows.Forms.Button
        Me.txtBackColor = New System.Windows.Forms.TextBox
        Me.txtEndColor = New System.Windows.Forms.TextBox
        Me.btnEndColor = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtStartColor = New System.Windows.Forms.TextBox
        Me.btnSelectionColor = New System.Windows.Forms.Button
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtSelectionColor = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.cboBox = New System.Windows.Forms.ComboBox
        Me.txtBorderWidth = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.btnBorderColor = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtBorderColor = New System.Windows.Forms.TextBox
        Me.txtConnerRadius = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.btnStartColor = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.cbobackImageLayout = New System.Windows.Forms.ComboBox
        Me.cboGradientStyle = New System.Windows.Forms.ComboBox
        Me.cbofillStyle = New System.Windows.Forms.ComboBox
        Me.cboBorderStyle = New System.Windows.Forms.ComboBox
        Me.txtHeight = New System.Windows.Forms.TextBox
        Me.txtLayer = New System.Windows.Forms.TextBox
        Me.txtWidth = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.grbBin = New System.Windows.Forms.GroupBox
        Me.grdBin = New System.Windows.Forms.DataGridView
        Me.col_Lock = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Row = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Level = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Depth = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Location_Alias = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_SortAsc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Split = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_LocationType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_LocationType_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Zone = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Zone_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Layout_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Location_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tsMenuBin = New System.Windows.Forms.ToolStrip
        Me.tsBtnAdd_Bin = New System.Windows.Forms.ToolStripButton
        Me.tsBtnEdit_Bin = New System.Windows.Forms.ToolStripButton
        Me.tsBtnDelete_Bin = New System.Windows.Forms.ToolStripButton
        Me.grbMain = New System.Windows.Forms.GroupBox
        Me.pnlScroll = New System.Windows.Forms.Panel
        Me.pnlLayout = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnbackcolorbg = New System.Windows.Forms.Button
        Me.FontStyle = New System.Windows.Forms.Button
        Me.btnBgImagepath = New System.Windows.Forms.Button
        Me.lblSep2 = New System.Windows.Forms.Label
        Me.lblSep1 = New System.Windows.Forms.Label
        Me.lblRoom = New System.Windows.Forms.Label
        Me.cboRoom = New System.Windows.Forms.ComboBox
        Me.btnColor = New System.Windows.Forms.Button
        Me.txtColor = New System.Windows.Forms.TextBox
        Me.lblColor = New System.Windows.Forms.Label
        Me.btnFontColor = New System.Windows.Forms.Button
        Me.txtFontColor = New System.Windows.Forms.TextBox
        Me.lblFontColor = New System.Windows.Forms.Label
        Me.cboWareHouse = New System.Windows.Forms.ComboBox
        Me.lblWarehouse = New System.Windows.Forms.Label
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.tsbmenuBox = New System.Windows.Forms.ToolStripButton
        Me.tsbmenucircle = New System.Windows.Forms.ToolStripButton
        Me.tsbmenuText = New System.Windows.Forms.ToolStripButton
        Me.tsbArea = New System.Windows.Forms.ToolStripButton
        Me.tsbmenuBox1 = New System.Windows.Forms.ToolStripButton
        Me.tsbmenufence = New System.Windows.Forms.ToolStripButton
        Me.tsbmenuBox1At = New System.Windows.Forms.ToolStripButton
        Me.tsbmenuBox2 = New System.Windows.Forms.ToolStripButton
        Me.tsbmenufenceV = New System.Windows.Forms.ToolStripButton
        Me.tsbmenuBox1AtV = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.txtScreenWidth = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel
        Me.txtScreenHeight = New System.Windows.Forms.ToolStripTextBox
        Me.btnSetScreen = New System.Windows.Forms.ToolStripButton
        Me.tsMainMenu = New System.Windows.Forms.ToolStrip
        Me.mnuSave = New System.Windows.Forms.ToolStripButton
        Me.mnuCopy = New System.Windows.Forms.ToolStripButton
        Me.mnuMatrix = New System.Windows.Forms.ToolStripButton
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
        Me.splitRight = New System.Windows.Forms.SplitContainer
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
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.grbProperties.SuspendLayout()
        Me.pnlProperties.SuspendLayout()
        Me.grbBin.SuspendLayout()
        CType(Me.grdBin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsMenuBin.SuspendLayout()
        Me.grbMain.SuspendLayout()
        Me.pnlScroll.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.tsMainMenu.SuspendLayout()
        Me.pnlRight.SuspendLayout()
        Me.splitRight.Panel1.SuspendLayout()
        Me.splitRight.Panel2.SuspendLayout()
        Me.splitRight.SuspendLayout()
        Me.SplitMain.Panel1.SuspendLayout()
        Me.SplitMain.Panel2.SuspendLayout()
        Me.SplitMain.SuspendLayout()
        Me.cmenuControl.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbProperties
        '
        Me.grbProperties.Controls.Add(Me.pnlProperties)
        Me.grbProperties.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grbProperties.Location = New System.Drawing.Point(0, 0)
        Me.grbProperties.Name = "grbProperties"
        Me.grbProperties.Size = New System.Drawing.Size(355, 581)
        Me.grbProperties.TabIndex = 6
        Me.grbProperties.TabStop = False
        Me.grbProperties.Text = "Properties"
        '
        'pnlProperties
        '
        Me.pnlProperties.AutoScroll = True
        Me.pnlProperties.Controls.Add(Me.txtLayoutindex)
        Me.pnlProperties.Controls.Add(Me.lblLayoutIndex)
        Me.pnlProperties.Controls.Add(Me.txtLocationY)
        Me.pnlProperties.Controls.Add(Me.txtLocationX)
        Me.pnlProperties.Controls.Add(Me.Label19)
        Me.pnlProperties.Controls.Add(Me.Label18)
        Me.pnlProperties.Controls.Add(Me.cboBackStyle)
        Me.pnlProperties.Controls.Add(Me.lblBlackStyle)
        Me.pnlProperties.Controls.Add(Me.btnBackColor)
        Me.pnlProperties.Controls.Add(Me.txtImage)
        Me.pnlProperties.Controls.Add(Me.Label3)
        Me.pnlProperties.Controls.Add(Me.Label17)
        Me.pnlProperties.Controls.Add(Me.btnImage)
        Me.pnlProperties.Controls.Add(Me.txtBackColor)
        Me.pnlProperties.Controls.Add(Me.txtEndColor)
        Me.pnlProperties.Controls.Add(Me.btnEndColor)
        Me.pnlProperties.Controls.Add(Me.Label14)
        Me.pnlProperties.Controls.Add(Me.txtStartColor)
        Me.pnlProperties.Controls.Add(Me.btnSelectionColor)
        Me.pnlProperties.Controls.Add(Me.Label13)
        Me.pnlProperties.Controls.Add(Me.txtSelectionColor)
        Me.pnlProperties.Controls.Add(Me.Label11)
        Me.pnlProperties.Controls.Add(Me.cboBox)
        Me.pnlProperties.Controls.Add(Me.txtBorderWidth)
        Me.pnlProperties.Controls.Add(Me.Label10)
        Me.pnlProperties.Controls.Add(Me.btnBorderColor)
        Me.pnlProperties.Controls.Add(Me.Label9)
        Me.pnlProperties.Controls.Add(Me.txtBorderColor)
        Me.pnlProperties.Controls.Add(Me.txtConnerRadius)
        Me.pnlProperties.Controls.Add(Me.Label2)
        Me.pnlProperties.Controls.Add(Me.txtName)
        Me.pnlProperties.Controls.Add(Me.Label8)
        Me.pnlProperties.Controls.Add(Me.Label16)
        Me.pnlProperties.Controls.Add(Me.Label15)
        Me.pnlProperties.Controls.Add(Me.Label7)
        Me.pnlProperties.Controls.Add(Me.btnStartColor)
        Me.pnlProperties.Controls.Add(Me.Label5)
        Me.pnlProperties.Controls.Add(Me.Label12)
        Me.pnlProperties.Controls.Add(Me.Label1)
        Me.pnlProperties.Controls.Add(Me.Label4)
        Me.pnlProperties.Controls.Add(Me.cbobackImageLayout)
        Me.pnlProperties.Controls.Add(Me.cboGradientStyle)
        Me.pnlProperties.Controls.Add(Me.cbofillStyle)
        Me.pnlProperties.Controls.Add(Me.cboBorderStyle)
        Me.pnlProperties.Controls.Add(Me.txtHeight)
        Me.pnlProperties.Controls.Add(Me.txtLayer)
        Me.pnlProperties.Controls.Add(Me.txtWidth)
        Me.pnlProperties.Controls.Add(Me.Label6)
        Me.pnlProperties.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlProperties.Location = New System.Drawing.Point(3, 16)
        Me.pnlProperties.Name = "pnlProperties"
        Me.pnlProperties.Size = New System.Drawing.Size(349, 562)
        Me.pnlProperties.TabIndex = 0
        '
        'txtLayoutindex
        '
        Me.txtLayoutindex.Location = New System.Drawing.Point(91, 6)
        Me.txtLayoutindex.Name = "txtLayoutindex"
        Me.txtLayoutindex.ReadOnly = True
        Me.txtLayoutindex.Size = New System.Drawing.Size(161, 20)
        Me.txtLayoutindex.TabIndex = 48
        '
        'lblLayoutIndex
        '
        Me.lblLayoutIndex.AutoSize = True
        Me.lblLayoutIndex.Location = New System.Drawing.Point(14, 9)
        Me.lblLayoutIndex.Name = "lblLayoutIndex"
        Me.lblLayoutIndex.Size = New System.Drawing.Size(68, 13)
        Me.lblLayoutIndex.TabIndex = 47
        Me.lblLayoutIndex.Text = "Layout Index"
        '
        'txtLocationY
        '
        Me.txtLocationY.Location = New System.Drawing.Point(206, 381)
        Me.txtLocationY.Name = "txtLocationY"
        Me.txtLocationY.Size = New System.Drawing.Size(45, 20)
        Me.txtLocationY.TabIndex = 46
        '
        'txtLocationX
        '
        Me.txtLocationX.Location = New System.Drawing.Point(92, 381)
        Me.txtLocationX.Name = "txtLocationX"
        Me.txtLocationX.Size = New System.Drawing.Size(45, 20)
        Me.txtLocationX.TabIndex = 45
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(179, 384)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(14, 13)
        Me.Label19.TabIndex = 44
        Me.Label19.Text = "Y"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(68, 384)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(14, 13)
        Me.Label18.TabIndex = 43
        Me.Label18.Text = "X"
        '
        'cboBackStyle
        '
        Me.cboBackStyle.FormattingEnabled = True
        Me.cboBackStyle.Location = New System.Drawing.Point(91, 138)
        Me.cboBackStyle.Name = "cboBackStyle"
        Me.cboBackStyle.Size = New System.Drawing.Size(160, 21)
        Me.cboBackStyle.TabIndex = 42
        '
        'lblBlackStyle
        '
        Me.lblBlackStyle.AutoSize = True
        Me.lblBlackStyle.Location = New System.Drawing.Point(24, 141)
        Me.lblBlackStyle.Name = "lblBlackStyle"
        Me.lblBlackStyle.Size = New System.Drawing.Size(58, 13)
        Me.lblBlackStyle.TabIndex = 41
        Me.lblBlackStyle.Text = "Back Style"
        '
        'btnBackColor
        '
        Me.btnBackColor.Location = New System.Drawing.Point(227, 58)
        Me.btnBackColor.Name = "btnBackColor"
        Me.btnBackColor.Size = New System.Drawing.Size(25, 20)
        Me.btnBackColor.TabIndex = 40
        Me.btnBackColor.Text = "..."
        Me.btnBackColor.UseVisualStyleBackColor = True
        '
        'txtImage
        '
        Me.txtImage.BackColor = System.Drawing.Color.White
        Me.txtImage.Location = New System.Drawing.Point(92, 85)
        Me.txtImage.Name = "txtImage"
        Me.txtImage.Size = New System.Drawing.Size(134, 20)
        Me.txtImage.TabIndex = 20
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(46, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Image"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(26, 62)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(56, 13)
        Me.Label17.TabIndex = 39
        Me.Label17.Text = "BackColor"
        '
        'btnImage
        '
        Me.btnImage.Location = New System.Drawing.Point(227, 85)
        Me.btnImage.Name = "btnImage"
        Me.btnImage.Size = New System.Drawing.Size(25, 20)
        Me.btnImage.TabIndex = 21
        Me.btnImage.Text = "..."
        Me.btnImage.UseVisualStyleBackColor = True
        '
        'txtBackColor
        '
        Me.txtBackColor.BackColor = System.Drawing.Color.White
        Me.txtBackColor.Location = New System.Drawing.Point(92, 59)
        Me.txtBackColor.Name = "txtBackColor"
        Me.txtBackColor.ReadOnly = True
        Me.txtBackColor.Size = New System.Drawing.Size(134, 20)
        Me.txtBackColor.TabIndex = 38
        '
        'txtEndColor
        '
        Me.txtEndColor.BackColor = System.Drawing.Color.White
        Me.txtEndColor.Location = New System.Drawing.Point(91, 296)
        Me.txtEndColor.Name = "txtEndColor"
        Me.txtEndColor.ReadOnly = True
        Me.txtEndColor.Size = New System.Drawing.Size(134, 20)
        Me.txtEndColor.TabIndex = 35
        '
        'btnEndColor
        '
        Me.btnEndColor.Location = New System.Drawing.Point(226, 296)
        Me.btnEndColor.Name = "btnEndColor"
        Me.btnEndColor.Size = New System.Drawing.Size(25, 20)
        Me.btnEndColor.TabIndex = 37
        Me.btnEndColor.Text = "..."
        Me.btnEndColor.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(8, 300)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(74, 13)
        Me.Label14.TabIndex = 36
        Me.Label14.Text = "Gradient Color"
        '
        'txtStartColor
        '
        Me.txtStartColor.BackColor = System.Drawing.Color.White
        Me.txtStartColor.Location = New System.Drawing.Point(91, 270)
        Me.txtStartColor.Name = "txtStartColor"
        Me.txtStartColor.ReadOnly = True
        Me.txtStartColor.Size = New System.Drawing.Size(134, 20)
        Me.txtStartColor.TabIndex = 1
        '
        'btnSelectionColor
        '
        Me.btnSelectionColor.Location = New System.Drawing.Point(227, 407)
        Me.btnSelectionColor.Name = "btnSelectionColor"
        Me.btnSelectionColor.Size = New System.Drawing.Size(25, 20)
        Me.btnSelectionColor.TabIndex = 34
        Me.btnSelectionColor.Text = "..."
        Me.btnSelectionColor.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(4, 410)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(78, 13)
        Me.Label13.TabIndex = 33
        Me.Label13.Text = "Selection Color"
        '
        'txtSelectionColor
        '
        Me.txtSelectionColor.BackColor = System.Drawing.Color.White
        Me.txtSelectionColor.Location = New System.Drawing.Point(92, 407)
        Me.txtSelectionColor.Name = "txtSelectionColor"
        Me.txtSelectionColor.ReadOnly = True
        Me.txtSelectionColor.Size = New System.Drawing.Size(134, 20)
        Me.txtSelectionColor.TabIndex = 32
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(42, 462)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 13)
        Me.Label11.TabIndex = 29
        Me.Label11.Text = "Enable"
        '
        'cboBox
        '
        Me.cboBox.FormattingEnabled = True
        Me.cboBox.Location = New System.Drawing.Point(92, 459)
        Me.cboBox.Name = "cboBox"
        Me.cboBox.Size = New System.Drawing.Size(160, 21)
        Me.cboBox.TabIndex = 28
        '
        'txtBorderWidth
        '
        Me.txtBorderWidth.Location = New System.Drawing.Point(92, 218)
        Me.txtBorderWidth.Name = "txtBorderWidth"
        Me.txtBorderWidth.Size = New System.Drawing.Size(160, 20)
        Me.txtBorderWidth.TabIndex = 27
        Me.txtBorderWidth.Text = "1"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(13, 221)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(69, 13)
        Me.Label10.TabIndex = 26
        Me.Label10.Text = "Border Width"
        '
        'btnBorderColor
        '
        Me.btnBorderColor.Location = New System.Drawing.Point(227, 165)
        Me.btnBorderColor.Name = "btnBorderColor"
        Me.btnBorderColor.Size = New System.Drawing.Size(25, 20)
        Me.btnBorderColor.TabIndex = 25
        Me.btnBorderColor.Text = "..."
        Me.btnBorderColor.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(17, 169)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 13)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "Border Color"
        '
        'txtBorderColor
        '
        Me.txtBorderColor.BackColor = System.Drawing.Color.White
        Me.txtBorderColor.Location = New System.Drawing.Point(92, 165)
        Me.txtBorderColor.Name = "txtBorderColor"
        Me.txtBorderColor.ReadOnly = True
        Me.txtBorderColor.Size = New System.Drawing.Size(134, 20)
        Me.txtBorderColor.TabIndex = 23
        '
        'txtConnerRadius
        '
        Me.txtConnerRadius.Location = New System.Drawing.Point(91, 244)
        Me.txtConnerRadius.Name = "txtConnerRadius"
        Me.txtConnerRadius.Size = New System.Drawing.Size(160, 20)
        Me.txtConnerRadius.TabIndex = 1
        Me.txtConnerRadius.Text = "0"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 247)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Conner Radius"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(92, 33)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(160, 20)
        Me.txtName.TabIndex = 19
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(18, 194)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 13)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Border Style"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(11, 114)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(71, 13)
        Me.Label16.TabIndex = 16
        Me.Label16.Text = "Image Layout"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(9, 325)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(73, 13)
        Me.Label15.TabIndex = 16
        Me.Label15.Text = "Gradient Style"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(37, 352)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(45, 13)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Fill Style"
        '
        'btnStartColor
        '
        Me.btnStartColor.Location = New System.Drawing.Point(226, 270)
        Me.btnStartColor.Name = "btnStartColor"
        Me.btnStartColor.Size = New System.Drawing.Size(25, 20)
        Me.btnStartColor.TabIndex = 14
        Me.btnStartColor.Text = "..."
        Me.btnStartColor.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(155, 436)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Height"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(46, 489)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(33, 13)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "Layer"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(47, 436)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Width"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(47, 36)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Name"
        '
        'cbobackImageLayout
        '
        Me.cbobackImageLayout.FormattingEnabled = True
        Me.cbobackImageLayout.Location = New System.Drawing.Point(92, 111)
        Me.cbobackImageLayout.Name = "cbobackImageLayout"
        Me.cbobackImageLayout.Size = New System.Drawing.Size(160, 21)
        Me.cbobackImageLayout.TabIndex = 6
        '
        'cboGradientStyle
        '
        Me.cboGradientStyle.FormattingEnabled = True
        Me.cboGradientStyle.Location = New System.Drawing.Point(91, 322)
        Me.cboGradientStyle.Name = "cboGradientStyle"
        Me.cboGradientStyle.Size = New System.Drawing.Size(160, 21)
        Me.cboGradientStyle.TabIndex = 6
        '
        'cbofillStyle
        '
        Me.cbofillStyle.FormattingEnabled = True
        Me.cbofillStyle.Location = New System.Drawing.Point(91, 349)
        Me.cbofillStyle.Name = "cbofillStyle"
        Me.cbofillStyle.Size = New System.Drawing.Size(160, 21)
        Me.cbofillStyle.TabIndex = 6
        '
        'cboBorderStyle
        '
        Me.cboBorderStyle.FormattingEnabled = True
        Me.cboBorderStyle.Location = New System.Drawing.Point(92, 191)
        Me.cboBorderStyle.Name = "cboBorderStyle"
        Me.cboBorderStyle.Size = New System.Drawing.Size(160, 21)
        Me.cboBorderStyle.TabIndex = 6
        '
        'txtHeight
        '
        Me.txtHeight.Location = New System.Drawing.Point(208, 433)
        Me.txtHeight.Name = "txtHeight"
        Me.txtHeight.Size = New System.Drawing.Size(44, 20)
        Me.txtHeight.TabIndex = 1
        '
        'txtLayer
        '
        Me.txtLayer.Location = New System.Drawing.Point(91, 486)
        Me.txtLayer.Name = "txtLayer"
        Me.txtLayer.Size = New System.Drawing.Size(45, 20)
        Me.txtLayer.TabIndex = 1
        Me.txtLayer.Text = "0"
        '
        'txtWidth
        '
        Me.txtWidth.Location = New System.Drawing.Point(92, 433)
        Me.txtWidth.Name = "txtWidth"
        Me.txtWidth.Size = New System.Drawing.Size(45, 20)
        Me.txtWidth.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(36, 274)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Fill Color"
        '
        'grbBin
        '
        Me.grbBin.Controls.Add(Me.grdBin)
        Me.grbBin.Controls.Add(Me.tsMenuBin)
        Me.grbBin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grbBin.Location = New System.Drawing.Point(0, 0)
        Me.grbBin.Name = "grbBin"
        Me.grbBin.Size = New System.Drawing.Size(355, 95)
        Me.grbBin.TabIndex = 7
        Me.grbBin.TabStop = False
        Me.grbBin.Text = "Bin"
        '
        'grdBin
        '
        Me.grdBin.AllowUserToAddRows = False
        Me.grdBin.AllowUserToDeleteRows = False
        Me.grdBin.AllowUserToResizeRows = False
        Me.grdBin.BackgroundColor = System.Drawing.Color.White
        Me.grdBin.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdBin.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_Lock, Me.col_Row, Me.col_Level, Me.col_Depth, Me.col_Location_Alias, Me.col_SortAsc, Me.col_Split, Me.col_LocationType, Me.col_LocationType_Index, Me.col_Zone, Me.col_Zone_Index, Me.col_Layout_Index, Me.col_Location_Index})
        Me.grdBin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdBin.Location = New System.Drawing.Point(3, 47)
        Me.grdBin.Name = "grdBin"
        Me.grdBin.ReadOnly = True
        Me.grdBin.RowHeadersVisible = False
        Me.grdBin.Size = New System.Drawing.Size(349, 45)
        Me.grdBin.TabIndex = 1
        '
        'col_Lock
        '
        Me.col_Lock.DataPropertyName = "Lock"
        DataGridViewCellStyle60.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Lock.DefaultCellStyle = DataGridViewCellStyle60
        Me.col_Lock.HeaderText = "Lock"
        Me.col_Lock.Name = "col_Lock"
        Me.col_Lock.ReadOnly = True
        Me.col_Lock.Width = 50
        '
        'col_Row
        '
        Me.col_Row.DataPropertyName = "Row"
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Row.DefaultCellStyle = DataGridViewCellStyle1
        Me.col_Row.HeaderText = "Row"
        Me.col_Row.Name = "col_Row"
        Me.col_Row.ReadOnly = True
        Me.col_Row.Width = 50
        '
        'col_Level
        '
        Me.col_Level.DataPropertyName = "Level"
        DataGridViewCellStyle61.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Level.DefaultCellStyle = DataGridViewCellStyle61
        Me.col_Level.HeaderText = "Level"
        Me.col_Level.Name = "col_Level"
        Me.col_Level.ReadOnly = True
        Me.col_Level.Width = 50
        '
        'col_Depth
        '
        Me.col_Depth.DataPropertyName = "Depth"
        DataGridViewCellStyle62.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Depth.DefaultCellStyle = DataGridViewCellStyle62
        Me.col_Depth.HeaderText = "Depth"
        Me.col_Depth.Name = "col_Depth"
        Me.col_Depth.ReadOnly = True
        Me.col_Depth.Width = 50
        '
        'col_Location_Alias
        '
        Me.col_Location_Alias.DataPropertyName = "Location_Alias"
        DataGridViewCellStyle63.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Location_Alias.DefaultCellStyle = DataGridViewCellStyle63
        Me.col_Location_Alias.HeaderText = "Location_Alias"
        Me.col_Location_Alias.Name = "col_Location_Alias"
        Me.col_Location_Alias.ReadOnly = True
        '
        'col_SortAsc
        '
        Me.col_SortAsc.DataPropertyName = "SortAsc_Des"
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_SortAsc.DefaultCellStyle = DataGridViewCellStyle2
        Me.col_SortAsc.HeaderText = "Show"
        Me.col_SortAsc.Name = "col_SortAsc"
        Me.col_SortAsc.ReadOnly = True
        '
        'col_Split
        '
        Me.col_Split.DataPropertyName = "Split"
        DataGridViewCellStyle64.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Split.DefaultCellStyle = DataGridViewCellStyle64
        Me.col_Split.HeaderText = "Split"
        Me.col_Split.Name = "col_Split"
        Me.col_Split.ReadOnly = True
        '
        'col_LocationType
        '
        Me.col_LocationType.DataPropertyName = "LocationType"
        DataGridViewCellStyle65.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_LocationType.DefaultCellStyle = DataGridViewCellStyle65
        Me.col_LocationType.HeaderText = "LocationType"
        Me.col_LocationType.Name = "col_LocationType"
        Me.col_LocationType.ReadOnly = True
        Me.col_LocationType.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_LocationType.Width = 80
        '
        'col_LocationType_Index
        '
        Me.col_LocationType_Index.DataPropertyName = "LocationType_Index"
        Me.col_LocationType_Index.HeaderText = "LocationType_Index"
        Me.col_LocationType_Index.Name = "col_LocationType_Index"
        Me.col_LocationType_Index.ReadOnly = True
        Me.col_LocationType_Index.Visible = False
        '
        'col_Zone
        '
        Me.col_Zone.DataPropertyName = "Zone"
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Zone.DefaultCellStyle = DataGridViewCellStyle3
        Me.col_Zone.HeaderText = "Zone"
        Me.col_Zone.Name = "col_Zone"
        Me.col_Zone.ReadOnly = True
        Me.col_Zone.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_Zone.Width = 50
        '
        'col_Zone_Index
        '
        Me.col_Zone_Index.DataPropertyName = "Zone_Index"
        Me.col_Zone_Index.HeaderText = "Zone_Index"
        Me.col_Zone_Index.Name = "col_Zone_Index"
        Me.col_Zone_Index.ReadOnly = True
        Me.col_Zone_Index.Visible = False
        '
        'col_Layout_Index
        '
        Me.col_Layout_Index.DataPropertyName = "Layout_Index"
        Me.col_Layout_Index.HeaderText = "Layout_Index"
        Me.col_Layout_Index.Name = "col_Layout_Index"
        Me.col_Layout_Index.ReadOnly = True
        Me.col_Layout_Index.Visible = False
        '
        'col_Location_Index
        '
        Me.col_Location_Index.DataPropertyName = "Location_Index"
        Me.col_Location_Index.HeaderText = "Location_Index"
        Me.col_Location_Index.Name = "col_Location_Index"
        Me.col_Location_Index.ReadOnly = True
        Me.col_Location_Index.Visible = False
        '
        'tsMenuBin
        '
        Me.tsMenuBin.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.tsMenuBin.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsBtnAdd_Bin, Me.tsBtnEdit_Bin, Me.tsBtnDelete_Bin})
        Me.tsMenuBin.Location = New System.Drawing.Point(3, 16)
        Me.tsMenuBin.Name = "tsMenuBin"
        Me.tsMenuBin.Size = New System.Drawing.Size(349, 31)
        Me.tsMenuBin.TabIndex = 0
        Me.tsMenuBin.Text = "ToolStrip2"
        '
        'tsBtnAdd_Bin
        '
        Me.tsBtnAdd_Bin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsBtnAdd_Bin.Image = My.Resources.Resources.เพิ่มรายการ
        Me.tsBtnAdd_Bin.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsBtnAdd_Bin.Name = "tsBtnAdd_Bin"
        Me.tsBtnAdd_Bin.Size = New System.Drawing.Size(28, 28)
        Me.tsBtnAdd_Bin.Text = "Add"
        '
        'tsBtnEdit_Bin
        '
        Me.tsBtnEdit_Bin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsBtnEdit_Bin.Image = My.Resources.Resources.แก้ไขรายการ
        Me.tsBtnEdit_Bin.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsBtnEdit_Bin.Name = "tsBtnEdit_Bin"
        Me.tsBtnEdit_Bin.Size = New System.Drawing.Size(28, 28)
        Me.tsBtnEdit_Bin.Text = "Edit"
        '
        'tsBtnDelete_Bin
        '
        Me.tsBtnDelete_Bin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsBtnDelete_Bin.Image = My.Resources.Resources.ยกเลิกรายการ
        Me.tsBtnDelete_Bin.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsBtnDelete_Bin.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsBtnDelete_Bin.Name = "tsBtnDelete_Bin"
        Me.tsBtnDelete_Bin.Size = New System.Drawing.Size(28, 28)
        Me.tsBtnDelete_Bin.Text = "Remove"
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
        Me.grbMain.Text = "Layout Warehouse"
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
        Me.Panel1.Controls.Add(Me.btnbackcolorbg)
        Me.Panel1.Controls.Add(Me.FontStyle)
        Me.Panel1.Controls.Add(Me.btnBgImagepath)
        Me.Panel1.Controls.Add(Me.lblSep2)
        Me.Panel1.Controls.Add(Me.lblSep1)
        Me.Panel1.Controls.Add(Me.lblRoom)
        Me.Panel1.Controls.Add(Me.cboRoom)
        Me.Panel1.Controls.Add(Me.btnColor)
        Me.Panel1.Controls.Add(Me.txtColor)
        Me.Panel1.Controls.Add(Me.lblColor)
        Me.Panel1.Controls.Add(Me.btnFontColor)
        Me.Panel1.Controls.Add(Me.txtFontColor)
        Me.Panel1.Controls.Add(Me.lblFontColor)
        Me.Panel1.Controls.Add(Me.cboWareHouse)
        Me.Panel1.Controls.Add(Me.lblWarehouse)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(3, 88)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(655, 49)
        Me.Panel1.TabIndex = 15
        '
        'btnbackcolorbg
        '
        Me.btnbackcolorbg.Location = New System.Drawing.Point(576, 20)
        Me.btnbackcolorbg.Name = "btnbackcolorbg"
        Me.btnbackcolorbg.Size = New System.Drawing.Size(76, 20)
        Me.btnbackcolorbg.TabIndex = 18
        Me.btnbackcolorbg.Text = "BG Color"
        Me.btnbackcolorbg.UseVisualStyleBackColor = True
        '
        'FontStyle
        '
        Me.FontStyle.Location = New System.Drawing.Point(196, 21)
        Me.FontStyle.Name = "FontStyle"
        Me.FontStyle.Size = New System.Drawing.Size(75, 21)
        Me.FontStyle.TabIndex = 0
        Me.FontStyle.Text = "FontStyle"
        Me.FontStyle.UseVisualStyleBackColor = True
        '
        'btnBgImagepath
        '
        Me.btnBgImagepath.Location = New System.Drawing.Point(465, 20)
        Me.btnBgImagepath.Name = "btnBgImagepath"
        Me.btnBgImagepath.Size = New System.Drawing.Size(105, 20)
        Me.btnBgImagepath.TabIndex = 17
        Me.btnBgImagepath.Text = "Set Background"
        Me.btnBgImagepath.UseVisualStyleBackColor = True
        '
        'lblSep2
        '
        Me.lblSep2.BackColor = System.Drawing.Color.Gainsboro
        Me.lblSep2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSep2.Location = New System.Drawing.Point(456, 12)
        Me.lblSep2.Name = "lblSep2"
        Me.lblSep2.Size = New System.Drawing.Size(3, 34)
        Me.lblSep2.TabIndex = 16
        '
        'lblSep1
        '
        Me.lblSep1.BackColor = System.Drawing.Color.Gainsboro
        Me.lblSep1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSep1.Location = New System.Drawing.Point(187, 9)
        Me.lblSep1.Name = "lblSep1"
        Me.lblSep1.Size = New System.Drawing.Size(3, 34)
        Me.lblSep1.TabIndex = 15
        '
        'lblRoom
        '
        Me.lblRoom.AutoSize = True
        Me.lblRoom.Location = New System.Drawing.Point(97, 6)
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Size = New System.Drawing.Size(35, 13)
        Me.lblRoom.TabIndex = 3
        Me.lblRoom.Text = "Room"
        '
        'cboRoom
        '
        Me.cboRoom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRoom.FormattingEnabled = True
        Me.cboRoom.Location = New System.Drawing.Point(100, 21)
        Me.cboRoom.Name = "cboRoom"
        Me.cboRoom.Size = New System.Drawing.Size(82, 21)
        Me.cboRoom.TabIndex = 2
        '
        'btnColor
        '
        Me.btnColor.BackColor = System.Drawing.Color.MintCream
        Me.btnColor.Location = New System.Drawing.Point(423, 22)
        Me.btnColor.Name = "btnColor"
        Me.btnColor.Size = New System.Drawing.Size(25, 20)
        Me.btnColor.TabIndex = 10
        Me.btnColor.Text = "..."
        Me.btnColor.UseVisualStyleBackColor = False
        '
        'txtColor
        '
        Me.txtColor.Location = New System.Drawing.Point(365, 22)
        Me.txtColor.Name = "txtColor"
        Me.txtColor.Size = New System.Drawing.Size(52, 20)
        Me.txtColor.TabIndex = 9
        '
        'lblColor
        '
        Me.lblColor.AutoSize = True
        Me.lblColor.Location = New System.Drawing.Point(373, 8)
        Me.lblColor.Name = "lblColor"
        Me.lblColor.Size = New System.Drawing.Size(31, 13)
        Me.lblColor.TabIndex = 8
        Me.lblColor.Text = "Color"
        '
        'btnFontColor
        '
        Me.btnFontColor.Location = New System.Drawing.Point(334, 21)
        Me.btnFontColor.Name = "btnFontColor"
        Me.btnFontColor.Size = New System.Drawing.Size(25, 20)
        Me.btnFontColor.TabIndex = 7
        Me.btnFontColor.Text = "..."
        Me.btnFontColor.UseVisualStyleBackColor = True
        '
        'txtFontColor
        '
        Me.txtFontColor.Location = New System.Drawing.Point(275, 22)
        Me.txtFontColor.Name = "txtFontColor"
        Me.txtFontColor.Size = New System.Drawing.Size(52, 20)
        Me.txtFontColor.TabIndex = 6
        '
        'lblFontColor
        '
        Me.lblFontColor.AutoSize = True
        Me.lblFontColor.Location = New System.Drawing.Point(273, 8)
        Me.lblFontColor.Name = "lblFontColor"
        Me.lblFontColor.Size = New System.Drawing.Size(55, 13)
        Me.lblFontColor.TabIndex = 5
        Me.lblFontColor.Text = "Font Color"
        '
        'cboWareHouse
        '
        Me.cboWareHouse.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboWareHouse.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWareHouse.FormattingEnabled = True
        Me.cboWareHouse.Location = New System.Drawing.Point(12, 21)
        Me.cboWareHouse.Name = "cboWareHouse"
        Me.cboWareHouse.Size = New System.Drawing.Size(82, 21)
        Me.cboWareHouse.TabIndex = 1
        '
        'lblWarehouse
        '
        Me.lblWarehouse.AutoSize = True
        Me.lblWarehouse.Location = New System.Drawing.Point(9, 6)
        Me.lblWarehouse.Name = "lblWarehouse"
        Me.lblWarehouse.Size = New System.Drawing.Size(62, 13)
        Me.lblWarehouse.TabIndex = 0
        Me.lblWarehouse.Text = "Warehouse"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(28, 28)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbmenuBox, Me.tsbmenucircle, Me.tsbmenuText, Me.tsbArea, Me.tsbmenuBox1, Me.tsbmenufence, Me.tsbmenuBox1At, Me.tsbmenuBox2, Me.tsbmenufenceV, Me.tsbmenuBox1AtV, Me.ToolStripSeparator2, Me.ToolStripLabel1, Me.txtScreenWidth, Me.ToolStripLabel2, Me.txtScreenHeight, Me.btnSetScreen})
        Me.ToolStrip2.Location = New System.Drawing.Point(3, 47)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(655, 41)
        Me.ToolStrip2.TabIndex = 1
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'tsbmenuBox
        '
        Me.tsbmenuBox.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbmenuBox.Image = My.Resources.Resources.Box
        Me.tsbmenuBox.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbmenuBox.Name = "tsbmenuBox"
        Me.tsbmenuBox.Size = New System.Drawing.Size(32, 38)
        Me.tsbmenuBox.Text = "tsbmenuBox"
        '
        'tsbmenucircle
        '
        Me.tsbmenucircle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbmenucircle.Image = My.Resources.Resources.circle
        Me.tsbmenucircle.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbmenucircle.Name = "tsbmenucircle"
        Me.tsbmenucircle.Size = New System.Drawing.Size(32, 38)
        Me.tsbmenucircle.Text = "tsbmenucircle"
        '
        'tsbmenuText
        '
        Me.tsbmenuText.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbmenuText.Image = My.Resources.Resources.text
        Me.tsbmenuText.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbmenuText.Name = "tsbmenuText"
        Me.tsbmenuText.Size = New System.Drawing.Size(32, 38)
        Me.tsbmenuText.Text = "tsbmenuText"
        '
        'tsbArea
        '
        Me.tsbArea.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbArea.Image = My.Resources.Resources.area
        Me.tsbArea.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbArea.Name = "tsbArea"
        Me.tsbArea.Size = New System.Drawing.Size(32, 38)
        Me.tsbArea.Text = "tsbArea"
        '
        'tsbmenuBox1
        '
        Me.tsbmenuBox1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbmenuBox1.Image = My.Resources.Resources.top_empty
        Me.tsbmenuBox1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbmenuBox1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbmenuBox1.Name = "tsbmenuBox1"
        Me.tsbmenuBox1.Size = New System.Drawing.Size(32, 38)
        Me.tsbmenuBox1.Text = "tsbmenuBox1"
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
        'tsbmenuBox1At
        '
        Me.tsbmenuBox1At.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbmenuBox1At.Image = CType(resources.GetObject("tsbmenuBox1At.Image"), System.Drawing.Image)
        Me.tsbmenuBox1At.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbmenuBox1At.Name = "tsbmenuBox1At"
        Me.tsbmenuBox1At.Size = New System.Drawing.Size(32, 38)
        Me.tsbmenuBox1At.Text = "tsbmenuBox1At"
        '
        'tsbmenuBox2
        '
        Me.tsbmenuBox2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbmenuBox2.Image = My.Resources.Resources.topv_empty
        Me.tsbmenuBox2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbmenuBox2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbmenuBox2.Name = "tsbmenuBox2"
        Me.tsbmenuBox2.Size = New System.Drawing.Size(38, 38)
        Me.tsbmenuBox2.Text = "ToolStripButton1"
        '
        'tsbmenufenceV
        '
        Me.tsbmenufenceV.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbmenufenceV.Image = My.Resources.Resources.top_blue_v
        Me.tsbmenufenceV.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbmenufenceV.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbmenufenceV.Name = "tsbmenufenceV"
        Me.tsbmenufenceV.Size = New System.Drawing.Size(38, 38)
        Me.tsbmenufenceV.Text = "ToolStripButton2"
        '
        'tsbmenuBox1AtV
        '
        Me.tsbmenuBox1AtV.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbmenuBox1AtV.Image = CType(resources.GetObject("tsbmenuBox1AtV.Image"), System.Drawing.Image)
        Me.tsbmenuBox1AtV.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbmenuBox1AtV.Name = "tsbmenuBox1AtV"
        Me.tsbmenuBox1AtV.Size = New System.Drawing.Size(32, 38)
        Me.tsbmenuBox1AtV.Text = "ToolStripButton3"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 41)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(45, 38)
        Me.ToolStripLabel1.Text = "Width :"
        '
        'txtScreenWidth
        '
        Me.txtScreenWidth.Name = "txtScreenWidth"
        Me.txtScreenWidth.Size = New System.Drawing.Size(50, 41)
        Me.txtScreenWidth.Text = "0"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(49, 38)
        Me.ToolStripLabel2.Text = "Height :"
        '
        'txtScreenHeight
        '
        Me.txtScreenHeight.Name = "txtScreenHeight"
        Me.txtScreenHeight.Size = New System.Drawing.Size(50, 41)
        Me.txtScreenHeight.Text = "0"
        '
        'btnSetScreen
        '
        Me.btnSetScreen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSetScreen.Image = My.Resources.Resources.ล้างหน้าจอ
        Me.btnSetScreen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSetScreen.Name = "btnSetScreen"
        Me.btnSetScreen.Size = New System.Drawing.Size(32, 38)
        Me.btnSetScreen.Text = "OK"
        '
        'tsMainMenu
        '
        Me.tsMainMenu.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.tsMainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSave, Me.mnuCopy, Me.mnuMatrix, Me.mnuDelete, Me.mnuClear, Me.ToolStripSeparator1, Me.mnuAlignLeft, Me.mnuAlignRight, Me.mnuAlignTop, Me.mnuAlignBottom, Me.mnuAlignContiguous, Me.ToolStripSeparator3, Me.mnuSameWidth, Me.mnuSameHeight, Me.mnuSameSize, Me.ToolStripSeparator4, Me.ToolStripButton1})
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
        'mnuCopy
        '
        Me.mnuCopy.Image = My.Resources.Resources.Copy
        Me.mnuCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuCopy.Name = "mnuCopy"
        Me.mnuCopy.Size = New System.Drawing.Size(63, 28)
        Me.mnuCopy.Text = "Copy"
        '
        'mnuMatrix
        '
        Me.mnuMatrix.Image = My.Resources.Resources.Matrix
        Me.mnuMatrix.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuMatrix.Name = "mnuMatrix"
        Me.mnuMatrix.Size = New System.Drawing.Size(68, 28)
        Me.mnuMatrix.Text = "Matrix"
        Me.mnuMatrix.ToolTipText = "Matrix"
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
        Me.mnuAlignLeft.Image = My.Resources.Resources.alignlefts1
        Me.mnuAlignLeft.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuAlignLeft.Name = "mnuAlignLeft"
        Me.mnuAlignLeft.Size = New System.Drawing.Size(28, 28)
        Me.mnuAlignLeft.Text = "Align Left"
        Me.mnuAlignLeft.ToolTipText = "Align Left"
        '
        'mnuAlignRight
        '
        Me.mnuAlignRight.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuAlignRight.Image = My.Resources.Resources.alignrights1
        Me.mnuAlignRight.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuAlignRight.Name = "mnuAlignRight"
        Me.mnuAlignRight.Size = New System.Drawing.Size(28, 28)
        Me.mnuAlignRight.Text = "Align Right"
        Me.mnuAlignRight.ToolTipText = "Align Right"
        '
        'mnuAlignTop
        '
        Me.mnuAlignTop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuAlignTop.Image = My.Resources.Resources.aligntops1
        Me.mnuAlignTop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuAlignTop.Name = "mnuAlignTop"
        Me.mnuAlignTop.Size = New System.Drawing.Size(28, 28)
        Me.mnuAlignTop.Text = "Align Top"
        Me.mnuAlignTop.ToolTipText = "Align Top"
        '
        'mnuAlignBottom
        '
        Me.mnuAlignBottom.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuAlignBottom.Image = My.Resources.Resources.alignbottoms1
        Me.mnuAlignBottom.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuAlignBottom.Name = "mnuAlignBottom"
        Me.mnuAlignBottom.Size = New System.Drawing.Size(28, 28)
        Me.mnuAlignBottom.Text = "Align Bottom"
        Me.mnuAlignBottom.ToolTipText = "Align Bottom"
        '
        'mnuAlignContiguous
        '
        Me.mnuAlignContiguous.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuAlignContiguous.Image = My.Resources.Resources.rhs1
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
        Me.pnlRight.Controls.Add(Me.splitRight)
        Me.pnlRight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlRight.Location = New System.Drawing.Point(0, 0)
        Me.pnlRight.Name = "pnlRight"
        Me.pnlRight.Size = New System.Drawing.Size(355, 686)
        Me.pnlRight.TabIndex = 10
        '
        'splitRight
        '
        Me.splitRight.BackColor = System.Drawing.Color.Azure
        Me.splitRight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splitRight.Location = New System.Drawing.Point(0, 0)
        Me.splitRight.Name = "splitRight"
        Me.splitRight.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'splitRight.Panel1
        '
        Me.splitRight.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.splitRight.Panel1.Controls.Add(Me.grbProperties)
        '
        'splitRight.Panel2
        '
        Me.splitRight.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.splitRight.Panel2.Controls.Add(Me.grbBin)
        Me.splitRight.Size = New System.Drawing.Size(355, 686)
        Me.splitRight.SplitterDistance = 581
        Me.splitRight.SplitterWidth = 10
        Me.splitRight.TabIndex = 7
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
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn1.HeaderText = "Lock"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Row"
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn2.HeaderText = "Row"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 50
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Level"
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn3.HeaderText = "Level"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 50
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Depth"
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn4.HeaderText = "Depth"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 50
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Location_Alias"
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn5.HeaderText = "Location_Alias"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "LocationType"
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle9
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
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle10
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
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle11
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
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(28, 28)
        Me.ToolStripButton1.Text = "ToolStripButton1"
        '
        'frmSetting_Layout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 686)
        Me.Controls.Add(Me.SplitMain)
        Me.Name = "frmSetting_Layout"
        Me.Text = "Setting Layout VR Ware House"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.grbProperties.ResumeLayout(False)
        Me.pnlProperties.ResumeLayout(False)
        Me.pnlProperties.PerformLayout()
        Me.grbBin.ResumeLayout(False)
        Me.grbBin.PerformLayout()
        CType(Me.grdBin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsMenuBin.ResumeLayout(False)
        Me.tsMenuBin.PerformLayout()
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
        Me.splitRight.Panel1.ResumeLayout(False)
        Me.splitRight.Panel2.ResumeLayout(False)
        Me.splitRight.ResumeLayout(False)
        Me.SplitMain.Panel1.ResumeLayout(False)
        Me.SplitMain.Panel2.ResumeLayout(False)
        Me.SplitMain.ResumeLayout(False)
        Me.cmenuControl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
