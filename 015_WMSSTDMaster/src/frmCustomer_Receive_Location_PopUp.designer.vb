<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomer_Receive_Location_PopUp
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
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.btn_select = New System.Windows.Forms.Button
        Me.btnSearch = New System.Windows.Forms.Button
        Me.gboShipping_Location = New System.Windows.Forms.GroupBox
        Me.cboCondition = New System.Windows.Forms.ComboBox
        Me.txtCondition = New System.Windows.Forms.TextBox
        Me.grdShipping_Location = New System.Windows.Forms.DataGridView
        Me.Col_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_CarrieId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_CarrieName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Address = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_dis = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Pro = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Mobile = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Email = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnAdd = New System.Windows.Forms.Button
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gboShipping_Location.SuspendLayout()
        CType(Me.grdShipping_Location, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_cancel
        '
        Me.btn_cancel.Image = My.Resources.Resources.ลบรายการ
        Me.btn_cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_cancel.Location = New System.Drawing.Point(317, 392)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(100, 38)
        Me.btn_cancel.TabIndex = 13
        Me.btn_cancel.Text = "ยกเลิก"
        Me.btn_cancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'btn_select
        '
        Me.btn_select.Image = My.Resources.Resources.เลือกรายการ___เลือก
        Me.btn_select.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_select.Location = New System.Drawing.Point(14, 392)
        Me.btn_select.Name = "btn_select"
        Me.btn_select.Size = New System.Drawing.Size(100, 38)
        Me.btn_select.TabIndex = 12
        Me.btn_select.Text = "เลือก"
        Me.btn_select.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_select.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.Image = My.Resources.Resources.ค้นหา
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(303, 11)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(80, 38)
        Me.btnSearch.TabIndex = 137
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'gboShipping_Location
        '
        Me.gboShipping_Location.Controls.Add(Me.btnSearch)
        Me.gboShipping_Location.Controls.Add(Me.cboCondition)
        Me.gboShipping_Location.Controls.Add(Me.txtCondition)
        Me.gboShipping_Location.Location = New System.Drawing.Point(14, 7)
        Me.gboShipping_Location.Name = "gboShipping_Location"
        Me.gboShipping_Location.Size = New System.Drawing.Size(389, 53)
        Me.gboShipping_Location.TabIndex = 11
        Me.gboShipping_Location.TabStop = False
        Me.gboShipping_Location.Text = "ค้นหา"
        '
        'cboCondition
        '
        Me.cboCondition.FormattingEnabled = True
        Me.cboCondition.Items.AddRange(New Object() {"รหัสสถานที่จัดส่ง", "ชื่อสถานที่จัดส่ง", "ที่อยู่"})
        Me.cboCondition.Location = New System.Drawing.Point(7, 19)
        Me.cboCondition.Name = "cboCondition"
        Me.cboCondition.Size = New System.Drawing.Size(144, 21)
        Me.cboCondition.TabIndex = 136
        '
        'txtCondition
        '
        Me.txtCondition.Location = New System.Drawing.Point(157, 19)
        Me.txtCondition.Name = "txtCondition"
        Me.txtCondition.Size = New System.Drawing.Size(133, 20)
        Me.txtCondition.TabIndex = 135
        '
        'grdShipping_Location
        '
        Me.grdShipping_Location.AllowUserToAddRows = False
        Me.grdShipping_Location.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.grdShipping_Location.BackgroundColor = System.Drawing.Color.White
        Me.grdShipping_Location.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdShipping_Location.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdShipping_Location.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_Index, Me.Col_CarrieId, Me.Col_CarrieName, Me.Col_Address, Me.Col_dis, Me.Col_Pro, Me.Col_Mobile, Me.Col_Email})
        Me.grdShipping_Location.Location = New System.Drawing.Point(14, 66)
        Me.grdShipping_Location.Name = "grdShipping_Location"
        Me.grdShipping_Location.RowHeadersVisible = False
        Me.grdShipping_Location.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.grdShipping_Location.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdShipping_Location.Size = New System.Drawing.Size(403, 322)
        Me.grdShipping_Location.TabIndex = 10
        '
        'Col_Index
        '
        Me.Col_Index.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Col_Index.DataPropertyName = "Customer_Receive_Location_Index"
        Me.Col_Index.HeaderText = "รหัสระบบ"
        Me.Col_Index.Name = "Col_Index"
        Me.Col_Index.ReadOnly = True
        Me.Col_Index.Visible = False
        Me.Col_Index.Width = 150
        '
        'Col_CarrieId
        '
        Me.Col_CarrieId.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Col_CarrieId.DataPropertyName = "Customer_Receive_Location_Id"
        Me.Col_CarrieId.HeaderText = "รหัสสถานที่จัดส่ง"
        Me.Col_CarrieId.Name = "Col_CarrieId"
        Me.Col_CarrieId.ReadOnly = True
        Me.Col_CarrieId.Width = 150
        '
        'Col_CarrieName
        '
        Me.Col_CarrieName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Col_CarrieName.DataPropertyName = "Receive_Location_Name"
        Me.Col_CarrieName.HeaderText = "ชื่อสถานที่ส่ง"
        Me.Col_CarrieName.Name = "Col_CarrieName"
        Me.Col_CarrieName.ReadOnly = True
        Me.Col_CarrieName.Width = 150
        '
        'Col_Address
        '
        Me.Col_Address.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Col_Address.DataPropertyName = "Address"
        Me.Col_Address.HeaderText = "ที่อยู่"
        Me.Col_Address.Name = "Col_Address"
        '
        'Col_dis
        '
        Me.Col_dis.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Col_dis.DataPropertyName = "district"
        Me.Col_dis.HeaderText = "อำเภอ"
        Me.Col_dis.Name = "Col_dis"
        '
        'Col_Pro
        '
        Me.Col_Pro.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Col_Pro.DataPropertyName = "Province"
        Me.Col_Pro.HeaderText = "จังหวัด"
        Me.Col_Pro.Name = "Col_Pro"
        '
        'Col_Mobile
        '
        Me.Col_Mobile.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Col_Mobile.DataPropertyName = "Mobile"
        Me.Col_Mobile.HeaderText = "โทรศัพท์"
        Me.Col_Mobile.Name = "Col_Mobile"
        '
        'Col_Email
        '
        Me.Col_Email.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Col_Email.DataPropertyName = "Email"
        Me.Col_Email.HeaderText = "EMail"
        Me.Col_Email.Name = "Col_Email"
        '
        'btnAdd
        '
        Me.btnAdd.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdd.Location = New System.Drawing.Point(120, 392)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(100, 38)
        Me.btnAdd.TabIndex = 25
        Me.btnAdd.Text = "เพิ่ม"
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Carrier_Index"
        Me.DataGridViewTextBoxColumn1.HeaderText = "รหัสระบบ"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Carrier_Id"
        Me.DataGridViewTextBoxColumn2.HeaderText = "รหัสผู้จัดส่ง"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Description"
        Me.DataGridViewTextBoxColumn3.HeaderText = "ชื่อผู้จัดส่ง"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Address"
        Me.DataGridViewTextBoxColumn4.HeaderText = "ที่อยู่"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "district"
        Me.DataGridViewTextBoxColumn5.HeaderText = "อำเภอ"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Province"
        Me.DataGridViewTextBoxColumn6.HeaderText = "จังหวัด"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Mobile"
        Me.DataGridViewTextBoxColumn7.HeaderText = "โทรศัพท์"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Email"
        Me.DataGridViewTextBoxColumn8.HeaderText = "EMail"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'frmCustomer_Receive_Location_PopUp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(431, 437)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_select)
        Me.Controls.Add(Me.gboShipping_Location)
        Me.Controls.Add(Me.grdShipping_Location)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCustomer_Receive_Location_PopUp"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ข้อมูลสถานที่จัดส่ง"
        Me.gboShipping_Location.ResumeLayout(False)
        Me.gboShipping_Location.PerformLayout()
        CType(Me.grdShipping_Location, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_select As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents gboShipping_Location As System.Windows.Forms.GroupBox
    Friend WithEvents cboCondition As System.Windows.Forms.ComboBox
    Friend WithEvents txtCondition As System.Windows.Forms.TextBox
    Friend WithEvents grdShipping_Location As System.Windows.Forms.DataGridView
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents Col_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_CarrieId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_CarrieName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Address As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_dis As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Pro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Mobile As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Email As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
