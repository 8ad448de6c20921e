<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInvoiceBegin_Popup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInvoiceBegin_Popup))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblDocumentNo = New System.Windows.Forms.Label
        Me.btnSerch_Process = New System.Windows.Forms.Button
        Me.txtDocumentNo = New System.Windows.Forms.TextBox
        Me.cboProcess = New System.Windows.Forms.ComboBox
        Me.chkall = New System.Windows.Forms.CheckBox
        Me.btnselect_Process = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.grdPopupProcess = New System.Windows.Forms.DataGridView
        Me.Col_chkSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Col_Document_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Document_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Customer_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Document_Status = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Customer_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Document_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_DocumentType_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox1.SuspendLayout()
        CType(Me.grdPopupProcess, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lblDocumentNo)
        Me.GroupBox1.Controls.Add(Me.btnSerch_Process)
        Me.GroupBox1.Controls.Add(Me.txtDocumentNo)
        Me.GroupBox1.Controls.Add(Me.cboProcess)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(445, 79)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "เงื่อนไข"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 141
        Me.Label1.Text = "เลขที่เอกสาร"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDocumentNo
        '
        Me.lblDocumentNo.AutoSize = True
        Me.lblDocumentNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDocumentNo.Location = New System.Drawing.Point(5, 56)
        Me.lblDocumentNo.Name = "lblDocumentNo"
        Me.lblDocumentNo.Size = New System.Drawing.Size(66, 13)
        Me.lblDocumentNo.TabIndex = 140
        Me.lblDocumentNo.Text = "เลขที่เอกสาร"
        Me.lblDocumentNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSerch_Process
        '
        Me.btnSerch_Process.Image = CType(resources.GetObject("btnSerch_Process.Image"), System.Drawing.Image)
        Me.btnSerch_Process.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSerch_Process.Location = New System.Drawing.Point(322, 23)
        Me.btnSerch_Process.Name = "btnSerch_Process"
        Me.btnSerch_Process.Size = New System.Drawing.Size(105, 38)
        Me.btnSerch_Process.TabIndex = 139
        Me.btnSerch_Process.Text = "ค้นหา"
        Me.btnSerch_Process.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSerch_Process.UseVisualStyleBackColor = True
        '
        'txtDocumentNo
        '
        Me.txtDocumentNo.Location = New System.Drawing.Point(77, 53)
        Me.txtDocumentNo.Name = "txtDocumentNo"
        Me.txtDocumentNo.Size = New System.Drawing.Size(182, 20)
        Me.txtDocumentNo.TabIndex = 138
        '
        'cboProcess
        '
        Me.cboProcess.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cboProcess.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProcess.FormattingEnabled = True
        Me.cboProcess.Items.AddRange(New Object() {"Lacation Alias", "Warehouse", "Room", "Lock", "Zone"})
        Me.cboProcess.Location = New System.Drawing.Point(77, 19)
        Me.cboProcess.Name = "cboProcess"
        Me.cboProcess.Size = New System.Drawing.Size(150, 21)
        Me.cboProcess.TabIndex = 137
        '
        'chkall
        '
        Me.chkall.AutoSize = True
        Me.chkall.Location = New System.Drawing.Point(14, 120)
        Me.chkall.Name = "chkall"
        Me.chkall.Size = New System.Drawing.Size(15, 14)
        Me.chkall.TabIndex = 139
        Me.chkall.UseVisualStyleBackColor = True
        '
        'btnselect_Process
        '
        Me.btnselect_Process.Image = Global.BelvaLia.My.Resources.Resources.เลือกรายการ___เลือก
        Me.btnselect_Process.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnselect_Process.Location = New System.Drawing.Point(7, 475)
        Me.btnselect_Process.Name = "btnselect_Process"
        Me.btnselect_Process.Size = New System.Drawing.Size(94, 38)
        Me.btnselect_Process.TabIndex = 140
        Me.btnselect_Process.Text = "เลือก"
        Me.btnselect_Process.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnselect_Process.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(360, 475)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(91, 38)
        Me.btnExit.TabIndex = 285
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'grdPopupProcess
        '
        Me.grdPopupProcess.AllowUserToAddRows = False
        Me.grdPopupProcess.AllowUserToDeleteRows = False
        Me.grdPopupProcess.AllowUserToResizeRows = False
        Me.grdPopupProcess.BackgroundColor = System.Drawing.Color.White
        Me.grdPopupProcess.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdPopupProcess.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_chkSelect, Me.Col_Document_No, Me.Col_Document_Date, Me.Col_Customer_Name, Me.Col_Document_Status, Me.Col_Customer_Index, Me.Col_Document_Index, Me.Col_DocumentType_Index})
        Me.grdPopupProcess.Location = New System.Drawing.Point(7, 115)
        Me.grdPopupProcess.Name = "grdPopupProcess"
        Me.grdPopupProcess.RowHeadersVisible = False
        Me.grdPopupProcess.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdPopupProcess.Size = New System.Drawing.Size(444, 354)
        Me.grdPopupProcess.TabIndex = 286
        '
        'Col_chkSelect
        '
        Me.Col_chkSelect.DataPropertyName = "chkSelect"
        Me.Col_chkSelect.Frozen = True
        Me.Col_chkSelect.HeaderText = ""
        Me.Col_chkSelect.Name = "Col_chkSelect"
        Me.Col_chkSelect.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Col_chkSelect.Width = 25
        '
        'Col_Document_No
        '
        Me.Col_Document_No.Frozen = True
        Me.Col_Document_No.HeaderText = "เลขที่เอกสาร"
        Me.Col_Document_No.Name = "Col_Document_No"
        '
        'Col_Document_Date
        '
        Me.Col_Document_Date.HeaderText = "วันที่ออกเอกสาร"
        Me.Col_Document_Date.Name = "Col_Document_Date"
        '
        'Col_Customer_Name
        '
        Me.Col_Customer_Name.HeaderText = "ลูกค้า"
        Me.Col_Customer_Name.Name = "Col_Customer_Name"
        '
        'Col_Document_Status
        '
        Me.Col_Document_Status.HeaderText = "สถานะเอกสาร"
        Me.Col_Document_Status.Name = "Col_Document_Status"
        Me.Col_Document_Status.Visible = False
        '
        'Col_Customer_Index
        '
        Me.Col_Customer_Index.HeaderText = "Customer_Index"
        Me.Col_Customer_Index.Name = "Col_Customer_Index"
        Me.Col_Customer_Index.Visible = False
        '
        'Col_Document_Index
        '
        Me.Col_Document_Index.HeaderText = "Document_Index"
        Me.Col_Document_Index.Name = "Col_Document_Index"
        Me.Col_Document_Index.Visible = False
        '
        'Col_DocumentType_Index
        '
        Me.Col_DocumentType_Index.HeaderText = "DocumentType_Index"
        Me.Col_DocumentType_Index.Name = "Col_DocumentType_Index"
        '
        'frmInvoiceBegin_Popup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(460, 526)
        Me.Controls.Add(Me.chkall)
        Me.Controls.Add(Me.grdPopupProcess)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnselect_Process)
        Me.Controls.Add(Me.GroupBox1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInvoiceBegin_Popup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "คิดเงินตามกิจกกรม"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.grdPopupProcess, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cboProcess As System.Windows.Forms.ComboBox
    Friend WithEvents txtDocumentNo As System.Windows.Forms.TextBox
    Friend WithEvents btnSerch_Process As System.Windows.Forms.Button
    Friend WithEvents chkall As System.Windows.Forms.CheckBox
    Friend WithEvents btnselect_Process As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents lblDocumentNo As System.Windows.Forms.Label
    Friend WithEvents grdPopupProcess As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Col_chkSelect As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Col_Document_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Document_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Customer_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Document_Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Customer_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Document_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_DocumentType_Index As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
