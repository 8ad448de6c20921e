<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSerialNo_PopUp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSerialNo_PopUp))
        Me.txtQty = New System.Windows.Forms.TextBox()
        Me.lblReceivedQty = New System.Windows.Forms.Label()
        Me.txtSKU_Id = New System.Windows.Forms.TextBox()
        Me.lblSKU = New System.Windows.Forms.Label()
        Me.gbSKU = New System.Windows.Forms.GroupBox()
        Me.lblReceive_Package = New System.Windows.Forms.Label()
        Me.txtSKU_Name = New System.Windows.Forms.TextBox()
        Me.lblSerialEntry = New System.Windows.Forms.Label()
        Me.txtserail_No = New System.Windows.Forms.TextBox()
        Me.grdSerial = New System.Windows.Forms.DataGridView()
        Me.col_serial_no = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Asset_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Description = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnImport = New System.Windows.Forms.Button()
        Me.gbSerial = New System.Windows.Forms.GroupBox()
        Me.gbSKU.SuspendLayout()
        CType(Me.grdSerial, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbSerial.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtQty
        '
        Me.txtQty.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.txtQty.ForeColor = System.Drawing.Color.Black
        Me.txtQty.Location = New System.Drawing.Point(83, 40)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.ReadOnly = True
        Me.txtQty.Size = New System.Drawing.Size(101, 20)
        Me.txtQty.TabIndex = 4
        '
        'lblReceivedQty
        '
        Me.lblReceivedQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblReceivedQty.Location = New System.Drawing.Point(16, 42)
        Me.lblReceivedQty.Name = "lblReceivedQty"
        Me.lblReceivedQty.Size = New System.Drawing.Size(61, 16)
        Me.lblReceivedQty.TabIndex = 3
        Me.lblReceivedQty.Text = "จำนวนรับ"
        Me.lblReceivedQty.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSKU_Id
        '
        Me.txtSKU_Id.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.txtSKU_Id.ForeColor = System.Drawing.Color.Black
        Me.txtSKU_Id.Location = New System.Drawing.Point(83, 16)
        Me.txtSKU_Id.Name = "txtSKU_Id"
        Me.txtSKU_Id.ReadOnly = True
        Me.txtSKU_Id.Size = New System.Drawing.Size(101, 20)
        Me.txtSKU_Id.TabIndex = 1
        '
        'lblSKU
        '
        Me.lblSKU.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSKU.Location = New System.Drawing.Point(17, 19)
        Me.lblSKU.Name = "lblSKU"
        Me.lblSKU.Size = New System.Drawing.Size(60, 17)
        Me.lblSKU.TabIndex = 0
        Me.lblSKU.Text = "สินค้า"
        Me.lblSKU.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'gbSKU
        '
        Me.gbSKU.Controls.Add(Me.lblReceive_Package)
        Me.gbSKU.Controls.Add(Me.txtSKU_Name)
        Me.gbSKU.Controls.Add(Me.lblSKU)
        Me.gbSKU.Controls.Add(Me.txtQty)
        Me.gbSKU.Controls.Add(Me.lblReceivedQty)
        Me.gbSKU.Controls.Add(Me.txtSKU_Id)
        Me.gbSKU.Location = New System.Drawing.Point(12, 12)
        Me.gbSKU.Name = "gbSKU"
        Me.gbSKU.Size = New System.Drawing.Size(428, 69)
        Me.gbSKU.TabIndex = 0
        Me.gbSKU.TabStop = False
        Me.gbSKU.Text = "รายการสินค้า"
        '
        'lblReceive_Package
        '
        Me.lblReceive_Package.AutoSize = True
        Me.lblReceive_Package.Location = New System.Drawing.Point(193, 44)
        Me.lblReceive_Package.Name = "lblReceive_Package"
        Me.lblReceive_Package.Size = New System.Drawing.Size(55, 13)
        Me.lblReceive_Package.TabIndex = 5
        Me.lblReceive_Package.Text = "หน่วยย่อย"
        '
        'txtSKU_Name
        '
        Me.txtSKU_Name.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.txtSKU_Name.ForeColor = System.Drawing.Color.Black
        Me.txtSKU_Name.Location = New System.Drawing.Point(190, 16)
        Me.txtSKU_Name.Name = "txtSKU_Name"
        Me.txtSKU_Name.ReadOnly = True
        Me.txtSKU_Name.Size = New System.Drawing.Size(224, 20)
        Me.txtSKU_Name.TabIndex = 2
        '
        'lblSerialEntry
        '
        Me.lblSerialEntry.AutoSize = True
        Me.lblSerialEntry.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSerialEntry.Location = New System.Drawing.Point(6, 28)
        Me.lblSerialEntry.Name = "lblSerialEntry"
        Me.lblSerialEntry.Size = New System.Drawing.Size(84, 13)
        Me.lblSerialEntry.TabIndex = 0
        Me.lblSerialEntry.Text = "ระบุ Serial No"
        Me.lblSerialEntry.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtserail_No
        '
        Me.txtserail_No.Location = New System.Drawing.Point(99, 25)
        Me.txtserail_No.Name = "txtserail_No"
        Me.txtserail_No.Size = New System.Drawing.Size(315, 20)
        Me.txtserail_No.TabIndex = 1
        '
        'grdSerial
        '
        Me.grdSerial.AllowUserToAddRows = False
        Me.grdSerial.BackgroundColor = System.Drawing.Color.White
        Me.grdSerial.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdSerial.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_serial_no, Me.Col_Asset_No, Me.col_Description})
        Me.grdSerial.Location = New System.Drawing.Point(6, 51)
        Me.grdSerial.Name = "grdSerial"
        Me.grdSerial.RowHeadersVisible = False
        Me.grdSerial.Size = New System.Drawing.Size(413, 202)
        Me.grdSerial.TabIndex = 2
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
        'Col_Asset_No
        '
        Me.Col_Asset_No.DataPropertyName = "Asset_No"
        Me.Col_Asset_No.FillWeight = 120.0!
        Me.Col_Asset_No.HeaderText = "A/N หรือ เลขที่อ้างอิง "
        Me.Col_Asset_No.Name = "Col_Asset_No"
        Me.Col_Asset_No.Width = 130
        '
        'col_Description
        '
        Me.col_Description.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_Description.DataPropertyName = "Description"
        Me.col_Description.FillWeight = 170.0!
        Me.col_Description.HeaderText = "รายละเอียด"
        Me.col_Description.Name = "col_Description"
        '
        'btnSave
        '
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(12, 352)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 38)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Serial_No"
        Me.DataGridViewTextBoxColumn1.HeaderText = "S/N"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Asset_No"
        Me.DataGridViewTextBoxColumn2.HeaderText = "A/N"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Description"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Description"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'btnDelete
        '
        Me.btnDelete.Image = CType(resources.GetObject("btnDelete.Image"), System.Drawing.Image)
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.Location = New System.Drawing.Point(117, 352)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(100, 38)
        Me.btnDelete.TabIndex = 3
        Me.btnDelete.Text = "ลบรายการ"
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(337, 352)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 38)
        Me.btnExit.TabIndex = 5
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnImport
        '
        Me.btnImport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnImport.Image = Global.WMS_ZENVERO_Receive.My.Resources.Resources.ดึงข้อมูล
        Me.btnImport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImport.Location = New System.Drawing.Point(223, 352)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(108, 38)
        Me.btnImport.TabIndex = 4
        Me.btnImport.Text = "นำเข้าข้อมูล"
        Me.btnImport.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnImport.UseVisualStyleBackColor = True
        '
        'gbSerial
        '
        Me.gbSerial.Controls.Add(Me.grdSerial)
        Me.gbSerial.Controls.Add(Me.txtserail_No)
        Me.gbSerial.Controls.Add(Me.lblSerialEntry)
        Me.gbSerial.Location = New System.Drawing.Point(12, 87)
        Me.gbSerial.Name = "gbSerial"
        Me.gbSerial.Size = New System.Drawing.Size(425, 259)
        Me.gbSerial.TabIndex = 1
        Me.gbSerial.TabStop = False
        Me.gbSerial.Text = "รายการ Serial No"
        '
        'frmSerialNo_PopUp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(449, 402)
        Me.Controls.Add(Me.gbSerial)
        Me.Controls.Add(Me.btnImport)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.gbSKU)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSerialNo_PopUp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รับสินค้าจาก Serial Number"
        Me.gbSKU.ResumeLayout(False)
        Me.gbSKU.PerformLayout()
        CType(Me.grdSerial, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbSerial.ResumeLayout(False)
        Me.gbSerial.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents lblReceivedQty As System.Windows.Forms.Label
    Friend WithEvents txtSKU_Id As System.Windows.Forms.TextBox
    Friend WithEvents lblSKU As System.Windows.Forms.Label
    Friend WithEvents gbSKU As System.Windows.Forms.GroupBox
    Friend WithEvents lblSerialEntry As System.Windows.Forms.Label
    Friend WithEvents txtserail_No As System.Windows.Forms.TextBox
    Friend WithEvents grdSerial As System.Windows.Forms.DataGridView
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents txtSKU_Name As System.Windows.Forms.TextBox
    Friend WithEvents lblReceive_Package As System.Windows.Forms.Label
    Friend WithEvents btnImport As System.Windows.Forms.Button
    Friend WithEvents gbSerial As System.Windows.Forms.GroupBox
    Friend WithEvents col_serial_no As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Asset_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Description As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
