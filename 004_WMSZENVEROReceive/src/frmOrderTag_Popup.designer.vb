<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOrderTag_Popup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOrderTag_Popup))
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.btn_select = New System.Windows.Forms.Button()
        Me.cboCondition = New System.Windows.Forms.ComboBox()
        Me.grdPopupList = New System.Windows.Forms.DataGridView()
        Me.col_OrderItem_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.System_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSku_Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Product_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_OrderComment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtCondition = New System.Windows.Forms.TextBox()
        Me.gbSearchCriteria = New System.Windows.Forms.GroupBox()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.grdPopupList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbSearchCriteria.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_cancel
        '
        Me.btn_cancel.Image = CType(resources.GetObject("btn_cancel.Image"), System.Drawing.Image)
        Me.btn_cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_cancel.Location = New System.Drawing.Point(302, 391)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(100, 38)
        Me.btn_cancel.TabIndex = 2
        Me.btn_cancel.Text = "ยกเลิก"
        Me.btn_cancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(303, 11)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(80, 38)
        Me.btnSearch.TabIndex = 2
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'btn_select
        '
        Me.btn_select.Image = CType(resources.GetObject("btn_select.Image"), System.Drawing.Image)
        Me.btn_select.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_select.Location = New System.Drawing.Point(12, 391)
        Me.btn_select.Name = "btn_select"
        Me.btn_select.Size = New System.Drawing.Size(100, 38)
        Me.btn_select.TabIndex = 1
        Me.btn_select.Text = "เลือก"
        Me.btn_select.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_select.UseVisualStyleBackColor = True
        '
        'cboCondition
        '
        Me.cboCondition.FormattingEnabled = True
        Me.cboCondition.Items.AddRange(New Object() {"รหัสสินค้า", "ชื่อสินค้า"})
        Me.cboCondition.Location = New System.Drawing.Point(7, 19)
        Me.cboCondition.Name = "cboCondition"
        Me.cboCondition.Size = New System.Drawing.Size(144, 21)
        Me.cboCondition.TabIndex = 0
        '
        'grdPopupList
        '
        Me.grdPopupList.AllowUserToAddRows = False
        Me.grdPopupList.AllowUserToDeleteRows = False
        Me.grdPopupList.AllowUserToResizeRows = False
        Me.grdPopupList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.grdPopupList.BackgroundColor = System.Drawing.Color.White
        Me.grdPopupList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdPopupList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdPopupList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_OrderItem_Index, Me.System_Index, Me.colSku_Id, Me.Product_Name, Me.col_OrderComment})
        Me.grdPopupList.Location = New System.Drawing.Point(12, 65)
        Me.grdPopupList.Name = "grdPopupList"
        Me.grdPopupList.ReadOnly = True
        Me.grdPopupList.RowHeadersVisible = False
        Me.grdPopupList.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.grdPopupList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdPopupList.Size = New System.Drawing.Size(389, 322)
        Me.grdPopupList.TabIndex = 1
        '
        'col_OrderItem_Index
        '
        Me.col_OrderItem_Index.DataPropertyName = "OrderItem_Index"
        Me.col_OrderItem_Index.HeaderText = "OrderItem_Index"
        Me.col_OrderItem_Index.Name = "col_OrderItem_Index"
        Me.col_OrderItem_Index.ReadOnly = True
        Me.col_OrderItem_Index.Visible = False
        Me.col_OrderItem_Index.Width = 91
        '
        'System_Index
        '
        Me.System_Index.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.System_Index.HeaderText = "รหัสระบบ"
        Me.System_Index.Name = "System_Index"
        Me.System_Index.ReadOnly = True
        Me.System_Index.Visible = False
        '
        'colSku_Id
        '
        Me.colSku_Id.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.colSku_Id.HeaderText = "รหัสสินค้า"
        Me.colSku_Id.Name = "colSku_Id"
        Me.colSku_Id.ReadOnly = True
        Me.colSku_Id.Width = 77
        '
        'Product_Name
        '
        Me.Product_Name.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Product_Name.HeaderText = "ชื่อสินค้า"
        Me.Product_Name.Name = "Product_Name"
        Me.Product_Name.ReadOnly = True
        '
        'col_OrderComment
        '
        Me.col_OrderComment.DataPropertyName = "comment"
        Me.col_OrderComment.HeaderText = "หมายเหตุ"
        Me.col_OrderComment.Name = "col_OrderComment"
        Me.col_OrderComment.ReadOnly = True
        Me.col_OrderComment.Width = 77
        '
        'txtCondition
        '
        Me.txtCondition.Location = New System.Drawing.Point(157, 19)
        Me.txtCondition.Name = "txtCondition"
        Me.txtCondition.Size = New System.Drawing.Size(133, 20)
        Me.txtCondition.TabIndex = 1
        '
        'gbSearchCriteria
        '
        Me.gbSearchCriteria.Controls.Add(Me.btnSearch)
        Me.gbSearchCriteria.Controls.Add(Me.cboCondition)
        Me.gbSearchCriteria.Controls.Add(Me.txtCondition)
        Me.gbSearchCriteria.Location = New System.Drawing.Point(12, 6)
        Me.gbSearchCriteria.Name = "gbSearchCriteria"
        Me.gbSearchCriteria.Size = New System.Drawing.Size(389, 53)
        Me.gbSearchCriteria.TabIndex = 0
        Me.gbSearchCriteria.TabStop = False
        Me.gbSearchCriteria.Text = "ค้นหา"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "OrderItem_Index"
        Me.DataGridViewTextBoxColumn1.HeaderText = "รหัสระบบ"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.HeaderText = "รหัสลูกค้า"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.HeaderText = "ชื่อลูกค้า"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.HeaderText = "ชื่อสินค้า"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'frmOrderTag_Popup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(414, 435)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_select)
        Me.Controls.Add(Me.grdPopupList)
        Me.Controls.Add(Me.gbSearchCriteria)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOrderTag_Popup"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายการสินค้า"
        CType(Me.grdPopupList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbSearchCriteria.ResumeLayout(False)
        Me.gbSearchCriteria.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_select As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cboCondition As System.Windows.Forms.ComboBox
    Friend WithEvents grdPopupList As System.Windows.Forms.DataGridView
    Friend WithEvents txtCondition As System.Windows.Forms.TextBox
    Friend WithEvents gbSearchCriteria As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_OrderItem_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents System_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSku_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Product_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_OrderComment As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
