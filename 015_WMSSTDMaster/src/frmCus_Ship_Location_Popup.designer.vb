<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCus_Ship_Location_Popup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCus_Ship_Location_Popup))
        Me.grbSearch = New System.Windows.Forms.GroupBox
        Me.btnSearch = New System.Windows.Forms.Button
        Me.cboCondition = New System.Windows.Forms.ComboBox
        Me.txtCondition = New System.Windows.Forms.TextBox
        Me.grdPopupList = New System.Windows.Forms.DataGridView
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.btn_select = New System.Windows.Forms.Button
        Me.System_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Customer_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Customer_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Add = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_TEl = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_FAX = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Route = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_RouteIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.grbSearch.SuspendLayout()
        CType(Me.grdPopupList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grbSearch
        '
        Me.grbSearch.Controls.Add(Me.btnSearch)
        Me.grbSearch.Controls.Add(Me.cboCondition)
        Me.grbSearch.Controls.Add(Me.txtCondition)
        Me.grbSearch.Location = New System.Drawing.Point(6, -2)
        Me.grbSearch.Name = "grbSearch"
        Me.grbSearch.Size = New System.Drawing.Size(389, 53)
        Me.grbSearch.TabIndex = 6
        Me.grbSearch.TabStop = False
        Me.grbSearch.Text = "ค้นหา"
        '
        'btnSearch
        '
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(303, 11)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(80, 38)
        Me.btnSearch.TabIndex = 137
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'cboCondition
        '
        Me.cboCondition.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCondition.FormattingEnabled = True
        Me.cboCondition.Items.AddRange(New Object() {"รหัส"})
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
        'grdPopupList
        '
        Me.grdPopupList.AllowUserToAddRows = False
        Me.grdPopupList.BackgroundColor = System.Drawing.Color.White
        Me.grdPopupList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdPopupList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.System_Index, Me.Customer_Id, Me.Customer_Name, Me.col_Add, Me.Col_TEl, Me.Col_FAX, Me.col_Route, Me.col_RouteIndex})
        Me.grdPopupList.Location = New System.Drawing.Point(6, 57)
        Me.grdPopupList.Name = "grdPopupList"
        Me.grdPopupList.ReadOnly = True
        Me.grdPopupList.RowHeadersVisible = False
        Me.grdPopupList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdPopupList.Size = New System.Drawing.Size(389, 322)
        Me.grdPopupList.TabIndex = 7
        '
        'btnAdd
        '
        Me.btnAdd.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdd.Location = New System.Drawing.Point(112, 391)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(100, 38)
        Me.btnAdd.TabIndex = 21
        Me.btnAdd.Text = "เพิ่ม"
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Image = CType(resources.GetObject("btn_cancel.Image"), System.Drawing.Image)
        Me.btn_cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_cancel.Location = New System.Drawing.Point(295, 391)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(100, 38)
        Me.btn_cancel.TabIndex = 20
        Me.btn_cancel.Text = "ยกเลิก"
        Me.btn_cancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'btn_select
        '
        Me.btn_select.Image = CType(resources.GetObject("btn_select.Image"), System.Drawing.Image)
        Me.btn_select.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_select.Location = New System.Drawing.Point(6, 391)
        Me.btn_select.Name = "btn_select"
        Me.btn_select.Size = New System.Drawing.Size(100, 38)
        Me.btn_select.TabIndex = 19
        Me.btn_select.Text = "เลือก"
        Me.btn_select.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_select.UseVisualStyleBackColor = True
        '
        'System_Index
        '
        Me.System_Index.HeaderText = "รหัสระบบ"
        Me.System_Index.Name = "System_Index"
        Me.System_Index.ReadOnly = True
        Me.System_Index.Visible = False
        Me.System_Index.Width = 76
        '
        'Customer_Id
        '
        Me.Customer_Id.HeaderText = "รหัส"
        Me.Customer_Id.Name = "Customer_Id"
        Me.Customer_Id.ReadOnly = True
        Me.Customer_Id.Width = 80
        '
        'Customer_Name
        '
        Me.Customer_Name.HeaderText = "ชื่อ"
        Me.Customer_Name.Name = "Customer_Name"
        Me.Customer_Name.ReadOnly = True
        '
        'col_Add
        '
        Me.col_Add.HeaderText = "ที่อยู่"
        Me.col_Add.Name = "col_Add"
        Me.col_Add.ReadOnly = True
        Me.col_Add.Width = 150
        '
        'Col_TEl
        '
        Me.Col_TEl.HeaderText = "เบอร์โทรศัพท์"
        Me.Col_TEl.Name = "Col_TEl"
        Me.Col_TEl.ReadOnly = True
        Me.Col_TEl.Width = 97
        '
        'Col_FAX
        '
        Me.Col_FAX.HeaderText = "Fax"
        Me.Col_FAX.Name = "Col_FAX"
        Me.Col_FAX.ReadOnly = True
        Me.Col_FAX.Width = 90
        '
        'col_Route
        '
        Me.col_Route.HeaderText = "เส้นทาง"
        Me.col_Route.Name = "col_Route"
        Me.col_Route.ReadOnly = True
        '
        'col_RouteIndex
        '
        Me.col_RouteIndex.HeaderText = "RouteIndex"
        Me.col_RouteIndex.Name = "col_RouteIndex"
        Me.col_RouteIndex.ReadOnly = True
        Me.col_RouteIndex.Visible = False
        '
        'frmCus_Ship_Location_Popup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(405, 435)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_select)
        Me.Controls.Add(Me.grdPopupList)
        Me.Controls.Add(Me.grbSearch)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCus_Ship_Location_Popup"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "สถานที่ปลายทาง"
        Me.grbSearch.ResumeLayout(False)
        Me.grbSearch.PerformLayout()
        CType(Me.grdPopupList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grbSearch As System.Windows.Forms.GroupBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents cboCondition As System.Windows.Forms.ComboBox
    Friend WithEvents txtCondition As System.Windows.Forms.TextBox
    Friend WithEvents grdPopupList As System.Windows.Forms.DataGridView
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_select As System.Windows.Forms.Button
    Friend WithEvents System_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Customer_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Customer_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Add As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_TEl As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_FAX As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Route As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_RouteIndex As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
