<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmServiceCharge_Main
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.grdDocumentType = New System.Windows.Forms.DataGridView()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.grpSearch = New System.Windows.Forms.GroupBox()
        Me.lblSearchfrom = New System.Windows.Forms.Label()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.cboSearchDocumentType = New System.Windows.Forms.ComboBox()
        Me.txtSearchKey = New System.Windows.Forms.TextBox()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.Col_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Description = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Winspeed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VatRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VatType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VatCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VatGroup = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DEFAULT_Process_Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.grdDocumentType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSearch.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(394, 490)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 38)
        Me.btnExit.TabIndex = 23
        Me.btnExit.Text = "ปิด"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'grdDocumentType
        '
        Me.grdDocumentType.AllowUserToAddRows = False
        Me.grdDocumentType.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdDocumentType.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdDocumentType.BackgroundColor = System.Drawing.Color.White
        Me.grdDocumentType.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdDocumentType.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_Index, Me.Col_Id, Me.Col_Description, Me.Col_Winspeed, Me.VatRate, Me.VatType, Me.VatCode, Me.VatGroup, Me.DEFAULT_Process_Id})
        Me.grdDocumentType.Location = New System.Drawing.Point(12, 77)
        Me.grdDocumentType.Name = "grdDocumentType"
        Me.grdDocumentType.ReadOnly = True
        Me.grdDocumentType.RowHeadersVisible = False
        Me.grdDocumentType.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdDocumentType.Size = New System.Drawing.Size(482, 407)
        Me.grdDocumentType.TabIndex = 18
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(12, 490)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 38)
        Me.btnSave.TabIndex = 20
        Me.btnSave.Text = "เพิ่ม"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Image = My.Resources.Resources.ลบรายการ
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.Location = New System.Drawing.Point(224, 490)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(100, 38)
        Me.btnDelete.TabIndex = 22
        Me.btnDelete.Text = "ลบ"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'grpSearch
        '
        Me.grpSearch.Controls.Add(Me.lblSearchfrom)
        Me.grpSearch.Controls.Add(Me.btnSearch)
        Me.grpSearch.Controls.Add(Me.cboSearchDocumentType)
        Me.grpSearch.Controls.Add(Me.txtSearchKey)
        Me.grpSearch.Location = New System.Drawing.Point(12, 12)
        Me.grpSearch.Name = "grpSearch"
        Me.grpSearch.Size = New System.Drawing.Size(482, 53)
        Me.grpSearch.TabIndex = 19
        Me.grpSearch.TabStop = False
        Me.grpSearch.Text = "ค้นหา"
        '
        'lblSearchfrom
        '
        Me.lblSearchfrom.AutoSize = True
        Me.lblSearchfrom.Location = New System.Drawing.Point(6, 24)
        Me.lblSearchfrom.Name = "lblSearchfrom"
        Me.lblSearchfrom.Size = New System.Drawing.Size(43, 13)
        Me.lblSearchfrom.TabIndex = 3
        Me.lblSearchfrom.Text = "เงื่อนไข"
        '
        'btnSearch
        '
        Me.btnSearch.Image = My.Resources.Resources.ค้นหา
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(376, 11)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(100, 38)
        Me.btnSearch.TabIndex = 2
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'cboSearchDocumentType
        '
        Me.cboSearchDocumentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSearchDocumentType.FormattingEnabled = True
        Me.cboSearchDocumentType.Items.AddRange(New Object() {"รหัส", "รายละเอียด"})
        Me.cboSearchDocumentType.Location = New System.Drawing.Point(55, 20)
        Me.cboSearchDocumentType.Name = "cboSearchDocumentType"
        Me.cboSearchDocumentType.Size = New System.Drawing.Size(113, 21)
        Me.cboSearchDocumentType.TabIndex = 0
        '
        'txtSearchKey
        '
        Me.txtSearchKey.Location = New System.Drawing.Point(174, 20)
        Me.txtSearchKey.Name = "txtSearchKey"
        Me.txtSearchKey.Size = New System.Drawing.Size(165, 20)
        Me.txtSearchKey.TabIndex = 1
        '
        'btnUpdate
        '
        Me.btnUpdate.Image = My.Resources.Resources.แก้ไขรายการ
        Me.btnUpdate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUpdate.Location = New System.Drawing.Point(118, 490)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(100, 38)
        Me.btnUpdate.TabIndex = 21
        Me.btnUpdate.Text = "แก้ไข"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'Col_Index
        '
        Me.Col_Index.DataPropertyName = "ServiceCharge_Index"
        Me.Col_Index.HeaderText = "ProductClass_Index"
        Me.Col_Index.Name = "Col_Index"
        Me.Col_Index.ReadOnly = True
        Me.Col_Index.Visible = False
        '
        'Col_Id
        '
        Me.Col_Id.DataPropertyName = "ServiceCharge_Id"
        Me.Col_Id.HeaderText = "รหัส"
        Me.Col_Id.Name = "Col_Id"
        Me.Col_Id.ReadOnly = True
        Me.Col_Id.Width = 120
        '
        'Col_Description
        '
        Me.Col_Description.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Col_Description.DataPropertyName = "Description"
        Me.Col_Description.HeaderText = "รายละเอียด"
        Me.Col_Description.Name = "Col_Description"
        Me.Col_Description.ReadOnly = True
        '
        'Col_Winspeed
        '
        Me.Col_Winspeed.DataPropertyName = "Str1"
        Me.Col_Winspeed.HeaderText = "WinSpeed"
        Me.Col_Winspeed.Name = "Col_Winspeed"
        Me.Col_Winspeed.ReadOnly = True
        Me.Col_Winspeed.Visible = False
        '
        'VatRate
        '
        Me.VatRate.DataPropertyName = "VatRate"
        Me.VatRate.HeaderText = "Vat Rate"
        Me.VatRate.Name = "VatRate"
        Me.VatRate.ReadOnly = True
        Me.VatRate.Visible = False
        '
        'VatType
        '
        Me.VatType.DataPropertyName = "VatType"
        Me.VatType.HeaderText = "Vat Type"
        Me.VatType.Name = "VatType"
        Me.VatType.ReadOnly = True
        Me.VatType.Visible = False
        '
        'VatCode
        '
        Me.VatCode.DataPropertyName = "VatCode"
        Me.VatCode.HeaderText = "Vat Code"
        Me.VatCode.Name = "VatCode"
        Me.VatCode.ReadOnly = True
        Me.VatCode.Visible = False
        '
        'VatGroup
        '
        Me.VatGroup.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.VatGroup.DataPropertyName = "VatGroup"
        Me.VatGroup.HeaderText = "Vat Group"
        Me.VatGroup.Name = "VatGroup"
        Me.VatGroup.ReadOnly = True
        Me.VatGroup.Visible = False
        '
        'DEFAULT_Process_Id
        '
        Me.DEFAULT_Process_Id.DataPropertyName = "DEFAULT_Process_Id"
        Me.DEFAULT_Process_Id.HeaderText = "DEFAULT_Process_Id"
        Me.DEFAULT_Process_Id.Name = "DEFAULT_Process_Id"
        Me.DEFAULT_Process_Id.ReadOnly = True
        Me.DEFAULT_Process_Id.Visible = False
        '
        'frmMain_ServiceCharge
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(504, 540)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.grdDocumentType)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.grpSearch)
        Me.Controls.Add(Me.btnUpdate)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain_ServiceCharge"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ประเภทค่าบริการ"
        CType(Me.grdDocumentType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSearch.ResumeLayout(False)
        Me.grpSearch.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents grdDocumentType As System.Windows.Forms.DataGridView
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents grpSearch As System.Windows.Forms.GroupBox
    Friend WithEvents lblSearchfrom As System.Windows.Forms.Label
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents cboSearchDocumentType As System.Windows.Forms.ComboBox
    Friend WithEvents txtSearchKey As System.Windows.Forms.TextBox
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents Col_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Winspeed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VatRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VatType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VatCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VatGroup As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DEFAULT_Process_Id As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
