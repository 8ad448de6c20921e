<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAttach_Order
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtRefNo2 = New System.Windows.Forms.TextBox
        Me.lblRefNo2 = New System.Windows.Forms.Label
        Me.txtRefNo1 = New System.Windows.Forms.TextBox
        Me.lblRefNo1 = New System.Windows.Forms.Label
        Me.txtSKU_ID = New System.Windows.Forms.TextBox
        Me.lblSku = New System.Windows.Forms.Label
        Me.txtPLOT = New System.Windows.Forms.TextBox
        Me.txtDocument_No = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtSupplier_Id = New System.Windows.Forms.TextBox
        Me.lblSupplier_Index = New System.Windows.Forms.Label
        Me.grbImageProduct = New System.Windows.Forms.GroupBox
        Me.grdAttach_Order = New System.Windows.Forms.DataGridView
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtFileName = New System.Windows.Forms.TextBox
        Me.btnBrowse = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Order = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Status = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_OrderNO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_sku = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_FileName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.txtExp_Date = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtMfg_Date = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.grbImageProduct.SuspendLayout()
        CType(Me.grdAttach_Order, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtExp_Date)
        Me.GroupBox1.Controls.Add(Me.txtRefNo2)
        Me.GroupBox1.Controls.Add(Me.lblRefNo2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtRefNo1)
        Me.GroupBox1.Controls.Add(Me.lblRefNo1)
        Me.GroupBox1.Controls.Add(Me.txtMfg_Date)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtSKU_ID)
        Me.GroupBox1.Controls.Add(Me.lblSku)
        Me.GroupBox1.Controls.Add(Me.txtPLOT)
        Me.GroupBox1.Controls.Add(Me.txtDocument_No)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtSupplier_Id)
        Me.GroupBox1.Controls.Add(Me.lblSupplier_Index)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(525, 183)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ข้อมูลเอกสารแนบ"
        '
        'txtRefNo2
        '
        Me.txtRefNo2.BackColor = System.Drawing.Color.White
        Me.txtRefNo2.Location = New System.Drawing.Point(94, 153)
        Me.txtRefNo2.MaxLength = 100
        Me.txtRefNo2.Name = "txtRefNo2"
        Me.txtRefNo2.Size = New System.Drawing.Size(417, 20)
        Me.txtRefNo2.TabIndex = 29
        '
        'lblRefNo2
        '
        Me.lblRefNo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblRefNo2.Location = New System.Drawing.Point(15, 152)
        Me.lblRefNo2.Name = "lblRefNo2"
        Me.lblRefNo2.Size = New System.Drawing.Size(76, 20)
        Me.lblRefNo2.TabIndex = 28
        Me.lblRefNo2.Text = "เอกสารอ้างอิง2"
        Me.lblRefNo2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRefNo1
        '
        Me.txtRefNo1.BackColor = System.Drawing.Color.White
        Me.txtRefNo1.Location = New System.Drawing.Point(94, 127)
        Me.txtRefNo1.MaxLength = 100
        Me.txtRefNo1.Name = "txtRefNo1"
        Me.txtRefNo1.Size = New System.Drawing.Size(417, 20)
        Me.txtRefNo1.TabIndex = 27
        '
        'lblRefNo1
        '
        Me.lblRefNo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblRefNo1.Location = New System.Drawing.Point(15, 127)
        Me.lblRefNo1.Name = "lblRefNo1"
        Me.lblRefNo1.Size = New System.Drawing.Size(77, 20)
        Me.lblRefNo1.TabIndex = 26
        Me.lblRefNo1.Text = "เอกสารอ้างอิง1"
        Me.lblRefNo1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSKU_ID
        '
        Me.txtSKU_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSKU_ID.Location = New System.Drawing.Point(94, 47)
        Me.txtSKU_ID.Name = "txtSKU_ID"
        Me.txtSKU_ID.ReadOnly = True
        Me.txtSKU_ID.Size = New System.Drawing.Size(417, 20)
        Me.txtSKU_ID.TabIndex = 25
        '
        'lblSku
        '
        Me.lblSku.AutoSize = True
        Me.lblSku.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSku.Location = New System.Drawing.Point(55, 50)
        Me.lblSku.Name = "lblSku"
        Me.lblSku.Size = New System.Drawing.Size(33, 13)
        Me.lblSku.TabIndex = 24
        Me.lblSku.Text = "สินค้า"
        '
        'txtPLOT
        '
        Me.txtPLOT.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPLOT.Location = New System.Drawing.Point(303, 20)
        Me.txtPLOT.MaxLength = 100
        Me.txtPLOT.Name = "txtPLOT"
        Me.txtPLOT.ReadOnly = True
        Me.txtPLOT.Size = New System.Drawing.Size(208, 20)
        Me.txtPLOT.TabIndex = 21
        '
        'txtDocument_No
        '
        Me.txtDocument_No.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDocument_No.Location = New System.Drawing.Point(94, 20)
        Me.txtDocument_No.MaxLength = 100
        Me.txtDocument_No.Name = "txtDocument_No"
        Me.txtDocument_No.ReadOnly = True
        Me.txtDocument_No.Size = New System.Drawing.Size(143, 20)
        Me.txtDocument_No.TabIndex = 21
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(244, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 18)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "Lot/Batch"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(9, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 19)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "เลขที่เอกสาร"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSupplier_Id
        '
        Me.txtSupplier_Id.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSupplier_Id.Location = New System.Drawing.Point(94, 75)
        Me.txtSupplier_Id.MaxLength = 100
        Me.txtSupplier_Id.Name = "txtSupplier_Id"
        Me.txtSupplier_Id.ReadOnly = True
        Me.txtSupplier_Id.Size = New System.Drawing.Size(417, 20)
        Me.txtSupplier_Id.TabIndex = 21
        '
        'lblSupplier_Index
        '
        Me.lblSupplier_Index.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSupplier_Index.Location = New System.Drawing.Point(40, 75)
        Me.lblSupplier_Index.Name = "lblSupplier_Index"
        Me.lblSupplier_Index.Size = New System.Drawing.Size(48, 16)
        Me.lblSupplier_Index.TabIndex = 20
        Me.lblSupplier_Index.Text = "ผู้ขาย "
        Me.lblSupplier_Index.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grbImageProduct
        '
        Me.grbImageProduct.Controls.Add(Me.grdAttach_Order)
        Me.grbImageProduct.Controls.Add(Me.Label4)
        Me.grbImageProduct.Controls.Add(Me.txtFileName)
        Me.grbImageProduct.Controls.Add(Me.btnBrowse)
        Me.grbImageProduct.Location = New System.Drawing.Point(12, 197)
        Me.grbImageProduct.Name = "grbImageProduct"
        Me.grbImageProduct.Size = New System.Drawing.Size(525, 447)
        Me.grbImageProduct.TabIndex = 12
        Me.grbImageProduct.TabStop = False
        Me.grbImageProduct.Text = "เอกสารแนบ"
        '
        'grdAttach_Order
        '
        Me.grdAttach_Order.AllowUserToAddRows = False
        Me.grdAttach_Order.BackgroundColor = System.Drawing.Color.White
        Me.grdAttach_Order.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdAttach_Order.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_Order, Me.Col_Status, Me.Col_OrderNO, Me.Col_sku, Me.Col_FileName, Me.Col_Index})
        Me.grdAttach_Order.Location = New System.Drawing.Point(11, 62)
        Me.grdAttach_Order.Name = "grdAttach_Order"
        Me.grdAttach_Order.RowHeadersVisible = False
        Me.grdAttach_Order.Size = New System.Drawing.Size(500, 379)
        Me.grdAttach_Order.TabIndex = 22
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.Location = New System.Drawing.Point(28, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 23)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "ชื่อไฟล์"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFileName
        '
        Me.txtFileName.BackColor = System.Drawing.Color.White
        Me.txtFileName.Location = New System.Drawing.Point(94, 24)
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.ReadOnly = True
        Me.txtFileName.Size = New System.Drawing.Size(301, 20)
        Me.txtFileName.TabIndex = 11
        '
        'btnBrowse
        '
        Me.btnBrowse.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnBrowse.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBrowse.Location = New System.Drawing.Point(411, 14)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(100, 38)
        Me.btnBrowse.TabIndex = 10
        Me.btnBrowse.Text = "เพิ่มรูปภาพ"
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(12, 650)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 38)
        Me.btnSave.TabIndex = 6
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Image = My.Resources.Resources.ออกจากระบบ2
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(437, 650)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(100, 38)
        Me.btnClose.TabIndex = 14
        Me.btnClose.Text = "ออก"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Image = My.Resources.Resources.print
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrint.Location = New System.Drawing.Point(226, 650)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(100, 38)
        Me.btnPrint.TabIndex = 15
        Me.btnPrint.Text = "พิมพ์"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Image = My.Resources.Resources.ลบรายการ
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.Location = New System.Drawing.Point(118, 650)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(100, 38)
        Me.btnDelete.TabIndex = 16
        Me.btnDelete.Text = "ลบ"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "ลำดับ"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "เลขที่เอกสาร"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "สินค้า"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "FileName"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 400
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "ชื่อไฟล์"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 395
        '
        'Col_Order
        '
        Me.Col_Order.HeaderText = "ลำดับ"
        Me.Col_Order.Name = "Col_Order"
        '
        'Col_Status
        '
        Me.Col_Status.HeaderText = "Status"
        Me.Col_Status.Name = "Col_Status"
        Me.Col_Status.Visible = False
        '
        'Col_OrderNO
        '
        Me.Col_OrderNO.HeaderText = "เลขที่เอกสาร"
        Me.Col_OrderNO.Name = "Col_OrderNO"
        Me.Col_OrderNO.Visible = False
        '
        'Col_sku
        '
        Me.Col_sku.HeaderText = "สินค้า"
        Me.Col_sku.Name = "Col_sku"
        Me.Col_sku.Visible = False
        '
        'Col_FileName
        '
        Me.Col_FileName.HeaderText = "ชื่อไฟล์"
        Me.Col_FileName.Name = "Col_FileName"
        Me.Col_FileName.Width = 395
        '
        'Col_Index
        '
        Me.Col_Index.HeaderText = "AttachIndex"
        Me.Col_Index.Name = "Col_Index"
        Me.Col_Index.Visible = False
        '
        'txtExp_Date
        '
        Me.txtExp_Date.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtExp_Date.Location = New System.Drawing.Point(303, 101)
        Me.txtExp_Date.MaxLength = 100
        Me.txtExp_Date.Name = "txtExp_Date"
        Me.txtExp_Date.ReadOnly = True
        Me.txtExp_Date.Size = New System.Drawing.Size(208, 20)
        Me.txtExp_Date.TabIndex = 33
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(238, 100)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 20)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "วันหมดอายุ"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMfg_Date
        '
        Me.txtMfg_Date.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtMfg_Date.Location = New System.Drawing.Point(94, 101)
        Me.txtMfg_Date.MaxLength = 100
        Me.txtMfg_Date.Name = "txtMfg_Date"
        Me.txtMfg_Date.ReadOnly = True
        Me.txtMfg_Date.Size = New System.Drawing.Size(143, 20)
        Me.txtMfg_Date.TabIndex = 31
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.Location = New System.Drawing.Point(11, 100)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 20)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "วันผลิต"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmAttach_Order
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(547, 694)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grbImageProduct)
        Me.Controls.Add(Me.btnSave)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAttach_Order"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "เอกสารแนบ"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grbImageProduct.ResumeLayout(False)
        Me.grbImageProduct.PerformLayout()
        CType(Me.grdAttach_Order, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSKU_ID As System.Windows.Forms.TextBox
    Friend WithEvents lblSku As System.Windows.Forms.Label
    Friend WithEvents txtPLOT As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSupplier_Id As System.Windows.Forms.TextBox
    Friend WithEvents lblSupplier_Index As System.Windows.Forms.Label
    Friend WithEvents grbImageProduct As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents txtDocument_No As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtRefNo2 As System.Windows.Forms.TextBox
    Friend WithEvents lblRefNo2 As System.Windows.Forms.Label
    Friend WithEvents txtRefNo1 As System.Windows.Forms.TextBox
    Friend WithEvents lblRefNo1 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents grdAttach_Order As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtExp_Date As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtMfg_Date As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Col_Order As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_OrderNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_sku As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_FileName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Index As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
