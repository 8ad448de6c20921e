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
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.grbFilePath = New System.Windows.Forms.GroupBox
        Me.btnBrowse = New System.Windows.Forms.Button
        Me.txtWorkSheet = New System.Windows.Forms.TextBox
        Me.txtFilePath = New System.Windows.Forms.TextBox
        Me.lblWorkSheet = New System.Windows.Forms.Label
        Me.lblFilePath = New System.Windows.Forms.Label
        Me.btnImportData = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.grbSerialNumber = New System.Windows.Forms.GroupBox
        Me.lblTotal = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.col_serial_no = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Asset_no = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_TID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_MID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Comment = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.grdSerialImport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbFilePath.SuspendLayout()
        Me.grbSerialNumber.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdSerialImport
        '
        Me.grdSerialImport.AllowUserToAddRows = False
        Me.grdSerialImport.AllowUserToDeleteRows = False
        Me.grdSerialImport.BackgroundColor = System.Drawing.Color.White
        Me.grdSerialImport.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_serial_no, Me.col_Asset_no, Me.Col_TID, Me.Col_MID, Me.col_Comment})
        Me.grdSerialImport.Location = New System.Drawing.Point(6, 19)
        Me.grdSerialImport.Name = "grdSerialImport"
        Me.grdSerialImport.RowHeadersVisible = False
        Me.grdSerialImport.Size = New System.Drawing.Size(569, 225)
        Me.grdSerialImport.TabIndex = 24
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(494, 366)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 38)
        Me.btnExit.TabIndex = 26
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.แสดงรายการ2
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(125, 366)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 38)
        Me.btnSave.TabIndex = 25
        Me.btnSave.Text = "ตกลง"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'grbFilePath
        '
        Me.grbFilePath.Controls.Add(Me.btnBrowse)
        Me.grbFilePath.Controls.Add(Me.txtWorkSheet)
        Me.grbFilePath.Controls.Add(Me.txtFilePath)
        Me.grbFilePath.Controls.Add(Me.lblWorkSheet)
        Me.grbFilePath.Controls.Add(Me.lblFilePath)
        Me.grbFilePath.Location = New System.Drawing.Point(12, 7)
        Me.grbFilePath.Name = "grbFilePath"
        Me.grbFilePath.Size = New System.Drawing.Size(581, 77)
        Me.grbFilePath.TabIndex = 27
        Me.grbFilePath.TabStop = False
        Me.grbFilePath.Text = "เลือก File "
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(506, 17)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(62, 23)
        Me.btnBrowse.TabIndex = 2
        Me.btnBrowse.Text = "Browse..."
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'txtWorkSheet
        '
        Me.txtWorkSheet.Location = New System.Drawing.Point(123, 45)
        Me.txtWorkSheet.Name = "txtWorkSheet"
        Me.txtWorkSheet.Size = New System.Drawing.Size(377, 20)
        Me.txtWorkSheet.TabIndex = 1
        Me.txtWorkSheet.Text = "Sheet1"
        '
        'txtFilePath
        '
        Me.txtFilePath.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtFilePath.Location = New System.Drawing.Point(123, 19)
        Me.txtFilePath.Name = "txtFilePath"
        Me.txtFilePath.ReadOnly = True
        Me.txtFilePath.Size = New System.Drawing.Size(377, 20)
        Me.txtFilePath.TabIndex = 0
        '
        'lblWorkSheet
        '
        Me.lblWorkSheet.AutoSize = True
        Me.lblWorkSheet.Location = New System.Drawing.Point(30, 48)
        Me.lblWorkSheet.Name = "lblWorkSheet"
        Me.lblWorkSheet.Size = New System.Drawing.Size(86, 13)
        Me.lblWorkSheet.TabIndex = 1
        Me.lblWorkSheet.Text = "ชื่อ Work Sheet :"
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
        Me.btnImportData.TabIndex = 0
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
        'grbSerialNumber
        '
        Me.grbSerialNumber.Controls.Add(Me.lblTotal)
        Me.grbSerialNumber.Controls.Add(Me.Label2)
        Me.grbSerialNumber.Controls.Add(Me.grdSerialImport)
        Me.grbSerialNumber.Location = New System.Drawing.Point(12, 90)
        Me.grbSerialNumber.Name = "grbSerialNumber"
        Me.grbSerialNumber.Size = New System.Drawing.Size(581, 270)
        Me.grbSerialNumber.TabIndex = 28
        Me.grbSerialNumber.TabStop = False
        Me.grbSerialNumber.Text = "รายการนำเข้าข้อมูล Serial No"
        '
        'lblTotal
        '
        Me.lblTotal.AutoSize = True
        Me.lblTotal.Location = New System.Drawing.Point(79, 251)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(55, 13)
        Me.lblTotal.TabIndex = 26
        Me.lblTotal.Text = "0  รายการ"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 251)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "รวมทั้งหมด :"
        '
        'col_serial_no
        '
        Me.col_serial_no.DataPropertyName = "Serial_No"
        Me.col_serial_no.FillWeight = 130.0!
        Me.col_serial_no.HeaderText = "Serial No"
        Me.col_serial_no.Name = "col_serial_no"
        Me.col_serial_no.ReadOnly = True
        Me.col_serial_no.Width = 130
        '
        'col_Asset_no
        '
        Me.col_Asset_no.DataPropertyName = "Asset_No"
        Me.col_Asset_no.HeaderText = "Asset No"
        Me.col_Asset_no.Name = "col_Asset_no"
        '
        'Col_TID
        '
        Me.Col_TID.DataPropertyName = "TID"
        Me.Col_TID.HeaderText = "TID"
        Me.Col_TID.Name = "Col_TID"
        '
        'Col_MID
        '
        Me.Col_MID.DataPropertyName = "MID"
        Me.Col_MID.HeaderText = "MID"
        Me.Col_MID.Name = "Col_MID"
        '
        'col_Comment
        '
        Me.col_Comment.DataPropertyName = "Comment"
        Me.col_Comment.FillWeight = 250.0!
        Me.col_Comment.HeaderText = "หมายเหตุ"
        Me.col_Comment.Name = "col_Comment"
        Me.col_Comment.Width = 250
        '
        'frmSerialNoImport_Popup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(609, 416)
        Me.Controls.Add(Me.btnImportData)
        Me.Controls.Add(Me.grbSerialNumber)
        Me.Controls.Add(Me.grbFilePath)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSerialNoImport_Popup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "นำเข้าข้อมูล Serial Number"
        CType(Me.grdSerialImport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbFilePath.ResumeLayout(False)
        Me.grbFilePath.PerformLayout()
        Me.grbSerialNumber.ResumeLayout(False)
        Me.grbSerialNumber.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdSerialImport As System.Windows.Forms.DataGridView
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents grbFilePath As System.Windows.Forms.GroupBox
    Friend WithEvents btnImportData As System.Windows.Forms.Button
    Friend WithEvents txtWorkSheet As System.Windows.Forms.TextBox
    Friend WithEvents txtFilePath As System.Windows.Forms.TextBox
    Friend WithEvents lblWorkSheet As System.Windows.Forms.Label
    Friend WithEvents lblFilePath As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents grbSerialNumber As System.Windows.Forms.GroupBox
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents col_serial_no As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Asset_no As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_TID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_MID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Comment As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
