<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSerialNoImport_Popup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSerialNoImport_Popup))
        Me.grdSerialImport = New System.Windows.Forms.DataGridView
        Me.col_serial_no = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Comment = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.gbBrowseFile = New System.Windows.Forms.GroupBox
        Me.btnBrowse = New System.Windows.Forms.Button
        Me.txtWorkSheet = New System.Windows.Forms.TextBox
        Me.txtFilePath = New System.Windows.Forms.TextBox
        Me.lblExcelWorksheetName = New System.Windows.Forms.Label
        Me.lblFilePath = New System.Windows.Forms.Label
        Me.btnImportData = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.gbImportList = New System.Windows.Forms.GroupBox
        Me.lblTotal = New System.Windows.Forms.Label
        Me.lblSumQty = New System.Windows.Forms.Label
        CType(Me.grdSerialImport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbBrowseFile.SuspendLayout()
        Me.gbImportList.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdSerialImport
        '
        Me.grdSerialImport.AllowUserToAddRows = False
        Me.grdSerialImport.BackgroundColor = System.Drawing.Color.White
        Me.grdSerialImport.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdSerialImport.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_serial_no, Me.col_Comment})
        Me.grdSerialImport.Location = New System.Drawing.Point(6, 19)
        Me.grdSerialImport.Name = "grdSerialImport"
        Me.grdSerialImport.RowHeadersVisible = False
        Me.grdSerialImport.Size = New System.Drawing.Size(499, 225)
        Me.grdSerialImport.TabIndex = 0
        '
        'col_serial_no
        '
        Me.col_serial_no.DataPropertyName = "Serial_Number"
        Me.col_serial_no.FillWeight = 130.0!
        Me.col_serial_no.HeaderText = "Serial No"
        Me.col_serial_no.Name = "col_serial_no"
        Me.col_serial_no.ReadOnly = True
        Me.col_serial_no.Width = 130
        '
        'col_Comment
        '
        Me.col_Comment.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_Comment.FillWeight = 170.0!
        Me.col_Comment.HeaderText = "หมายเหตุ"
        Me.col_Comment.Name = "col_Comment"
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(423, 366)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 38)
        Me.btnExit.TabIndex = 4
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.เลือกรายการ___เลือก
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(125, 366)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 38)
        Me.btnSave.TabIndex = 3
        Me.btnSave.Text = "ตกลง"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'gbBrowseFile
        '
        Me.gbBrowseFile.Controls.Add(Me.btnBrowse)
        Me.gbBrowseFile.Controls.Add(Me.txtWorkSheet)
        Me.gbBrowseFile.Controls.Add(Me.txtFilePath)
        Me.gbBrowseFile.Controls.Add(Me.lblExcelWorksheetName)
        Me.gbBrowseFile.Controls.Add(Me.lblFilePath)
        Me.gbBrowseFile.Location = New System.Drawing.Point(12, 7)
        Me.gbBrowseFile.Name = "gbBrowseFile"
        Me.gbBrowseFile.Size = New System.Drawing.Size(511, 77)
        Me.gbBrowseFile.TabIndex = 0
        Me.gbBrowseFile.TabStop = False
        Me.gbBrowseFile.Text = "เลือก File "
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(391, 17)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(62, 23)
        Me.btnBrowse.TabIndex = 4
        Me.btnBrowse.Text = "Browse..."
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'txtWorkSheet
        '
        Me.txtWorkSheet.Location = New System.Drawing.Point(123, 45)
        Me.txtWorkSheet.Name = "txtWorkSheet"
        Me.txtWorkSheet.Size = New System.Drawing.Size(262, 20)
        Me.txtWorkSheet.TabIndex = 3
        Me.txtWorkSheet.Text = "Sheet1"
        '
        'txtFilePath
        '
        Me.txtFilePath.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtFilePath.Location = New System.Drawing.Point(123, 19)
        Me.txtFilePath.Name = "txtFilePath"
        Me.txtFilePath.ReadOnly = True
        Me.txtFilePath.Size = New System.Drawing.Size(262, 20)
        Me.txtFilePath.TabIndex = 1
        '
        'lblExcelWorksheetName
        '
        Me.lblExcelWorksheetName.AutoSize = True
        Me.lblExcelWorksheetName.Location = New System.Drawing.Point(30, 48)
        Me.lblExcelWorksheetName.Name = "lblExcelWorksheetName"
        Me.lblExcelWorksheetName.Size = New System.Drawing.Size(86, 13)
        Me.lblExcelWorksheetName.TabIndex = 2
        Me.lblExcelWorksheetName.Text = "ชื่อ Work Sheet :"
        '
        'lblFilePath
        '
        Me.lblFilePath.AutoSize = True
        Me.lblFilePath.Location = New System.Drawing.Point(29, 22)
        Me.lblFilePath.Name = "lblFilePath"
        Me.lblFilePath.Size = New System.Drawing.Size(87, 13)
        Me.lblFilePath.TabIndex = 0
        Me.lblFilePath.Text = "ระบุที่อยู่ของ File :"
        '
        'btnImportData
        '
        Me.btnImportData.Image = My.Resources.Resources.ดึงข้อมูล
        Me.btnImportData.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImportData.Location = New System.Drawing.Point(12, 366)
        Me.btnImportData.Name = "btnImportData"
        Me.btnImportData.Size = New System.Drawing.Size(107, 38)
        Me.btnImportData.TabIndex = 2
        Me.btnImportData.Text = "นำเข้าข้อมูล"
        Me.btnImportData.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnImportData.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "*.xls"
        Me.OpenFileDialog1.Filter = "Excel File|*.xls"
        Me.OpenFileDialog1.RestoreDirectory = True
        '
        'gbImportList
        '
        Me.gbImportList.Controls.Add(Me.lblTotal)
        Me.gbImportList.Controls.Add(Me.lblSumQty)
        Me.gbImportList.Controls.Add(Me.grdSerialImport)
        Me.gbImportList.Location = New System.Drawing.Point(12, 90)
        Me.gbImportList.Name = "gbImportList"
        Me.gbImportList.Size = New System.Drawing.Size(511, 270)
        Me.gbImportList.TabIndex = 1
        Me.gbImportList.TabStop = False
        Me.gbImportList.Text = "รายการนำเข้าข้อมูล Serial No"
        '
        'lblTotal
        '
        Me.lblTotal.AutoSize = True
        Me.lblTotal.Location = New System.Drawing.Point(79, 251)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(52, 13)
        Me.lblTotal.TabIndex = 2
        Me.lblTotal.Text = "0 รายการ"
        '
        'lblSumQty
        '
        Me.lblSumQty.AutoSize = True
        Me.lblSumQty.Location = New System.Drawing.Point(7, 251)
        Me.lblSumQty.Name = "lblSumQty"
        Me.lblSumQty.Size = New System.Drawing.Size(65, 13)
        Me.lblSumQty.TabIndex = 1
        Me.lblSumQty.Text = "รวมทั้งหมด :"
        '
        'frmSerialNoImport_Popup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(538, 416)
        Me.Controls.Add(Me.btnImportData)
        Me.Controls.Add(Me.gbImportList)
        Me.Controls.Add(Me.gbBrowseFile)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSerialNoImport_Popup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Import ข้อมูล Serial Number เข้าระบบ"
        CType(Me.grdSerialImport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbBrowseFile.ResumeLayout(False)
        Me.gbBrowseFile.PerformLayout()
        Me.gbImportList.ResumeLayout(False)
        Me.gbImportList.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdSerialImport As System.Windows.Forms.DataGridView
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents gbBrowseFile As System.Windows.Forms.GroupBox
    Friend WithEvents btnImportData As System.Windows.Forms.Button
    Friend WithEvents txtWorkSheet As System.Windows.Forms.TextBox
    Friend WithEvents txtFilePath As System.Windows.Forms.TextBox
    Friend WithEvents lblExcelWorksheetName As System.Windows.Forms.Label
    Friend WithEvents lblFilePath As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents gbImportList As System.Windows.Forms.GroupBox
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents lblSumQty As System.Windows.Forms.Label
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents col_serial_no As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Comment As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
