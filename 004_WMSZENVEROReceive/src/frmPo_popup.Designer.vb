<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPo_popup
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
        Me.gbSearchCriteria = New System.Windows.Forms.GroupBox
        Me.btnClear = New System.Windows.Forms.Button
        Me.btnSearch = New System.Windows.Forms.Button
        Me.cboCondition = New System.Windows.Forms.ComboBox
        Me.txtCondition = New System.Windows.Forms.TextBox
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.btn_select = New System.Windows.Forms.Button
        Me.grdPo = New System.Windows.Forms.DataGridView
        Me.ColPoI_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colPoNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colPoDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_QTY = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_TotalQty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gbSearchCriteria.SuspendLayout()
        CType(Me.grdPo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbSearchCriteria
        '
        Me.gbSearchCriteria.Controls.Add(Me.btnClear)
        Me.gbSearchCriteria.Controls.Add(Me.btnSearch)
        Me.gbSearchCriteria.Controls.Add(Me.cboCondition)
        Me.gbSearchCriteria.Controls.Add(Me.txtCondition)
        Me.gbSearchCriteria.Location = New System.Drawing.Point(12, 2)
        Me.gbSearchCriteria.Name = "gbSearchCriteria"
        Me.gbSearchCriteria.Size = New System.Drawing.Size(473, 53)
        Me.gbSearchCriteria.TabIndex = 0
        Me.gbSearchCriteria.TabStop = False
        Me.gbSearchCriteria.Text = "ค้นหา"
        '
        'btnClear
        '
        Me.btnClear.Image = My.Resources.Resources.ล้างหน้าจอ
        Me.btnClear.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClear.Location = New System.Drawing.Point(373, 10)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(91, 38)
        Me.btnClear.TabIndex = 3
        Me.btnClear.Text = "ล้างหน้าจอ"
        Me.btnClear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.Image = My.Resources.Resources.ค้นหา
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(287, 10)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(80, 38)
        Me.btnSearch.TabIndex = 2
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'cboCondition
        '
        Me.cboCondition.FormattingEnabled = True
        Me.cboCondition.Items.AddRange(New Object() {"เลขที่ใบสั่งซื้อ", "วันที่สั่งซื้อ"})
        Me.cboCondition.Location = New System.Drawing.Point(7, 19)
        Me.cboCondition.Name = "cboCondition"
        Me.cboCondition.Size = New System.Drawing.Size(115, 21)
        Me.cboCondition.TabIndex = 0
        '
        'txtCondition
        '
        Me.txtCondition.Location = New System.Drawing.Point(128, 19)
        Me.txtCondition.Name = "txtCondition"
        Me.txtCondition.Size = New System.Drawing.Size(153, 20)
        Me.txtCondition.TabIndex = 1
        '
        'btn_cancel
        '
        Me.btn_cancel.Image = My.Resources.Resources.ลบรายการ
        Me.btn_cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_cancel.Location = New System.Drawing.Point(385, 338)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(100, 38)
        Me.btn_cancel.TabIndex = 3
        Me.btn_cancel.Text = "ยกเลิก"
        Me.btn_cancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'btn_select
        '
        Me.btn_select.Image = My.Resources.Resources.เลือกรายการ___เลือก
        Me.btn_select.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_select.Location = New System.Drawing.Point(279, 338)
        Me.btn_select.Name = "btn_select"
        Me.btn_select.Size = New System.Drawing.Size(100, 38)
        Me.btn_select.TabIndex = 2
        Me.btn_select.Text = "เลือก"
        Me.btn_select.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_select.UseVisualStyleBackColor = True
        '
        'grdPo
        '
        Me.grdPo.AllowUserToAddRows = False
        Me.grdPo.AllowUserToDeleteRows = False
        Me.grdPo.BackgroundColor = System.Drawing.Color.White
        Me.grdPo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdPo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColPoI_Index, Me.colPoNo, Me.colPoDate, Me.Col_QTY, Me.Col_TotalQty})
        Me.grdPo.Location = New System.Drawing.Point(12, 61)
        Me.grdPo.Name = "grdPo"
        Me.grdPo.ReadOnly = True
        Me.grdPo.RowHeadersVisible = False
        Me.grdPo.Size = New System.Drawing.Size(473, 271)
        Me.grdPo.TabIndex = 1
        '
        'ColPoI_Index
        '
        Me.ColPoI_Index.HeaderText = "PoI_Index"
        Me.ColPoI_Index.Name = "ColPoI_Index"
        Me.ColPoI_Index.ReadOnly = True
        Me.ColPoI_Index.Visible = False
        '
        'colPoNo
        '
        Me.colPoNo.HeaderText = "เลขที่ใบสั่งซื้อ"
        Me.colPoNo.Name = "colPoNo"
        Me.colPoNo.ReadOnly = True
        Me.colPoNo.Width = 120
        '
        'colPoDate
        '
        Me.colPoDate.HeaderText = "วันสั่งซื้อ"
        Me.colPoDate.Name = "colPoDate"
        Me.colPoDate.ReadOnly = True
        Me.colPoDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colPoDate.Width = 150
        '
        'Col_QTY
        '
        Me.Col_QTY.HeaderText = "จำนวนสั่งซื้อ"
        Me.Col_QTY.Name = "Col_QTY"
        Me.Col_QTY.ReadOnly = True
        '
        'Col_TotalQty
        '
        Me.Col_TotalQty.HeaderText = "จำนวนค้างรับ"
        Me.Col_TotalQty.Name = "Col_TotalQty"
        Me.Col_TotalQty.ReadOnly = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "เลขที่ใบสั่งซื้อ"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 120
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "วันสั่งซื้อ"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn2.Width = 150
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "PoI_Index"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'frmPo_popup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(499, 385)
        Me.Controls.Add(Me.grdPo)
        Me.Controls.Add(Me.gbSearchCriteria)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_select)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmPo_popup"
        Me.Text = "รายการใบสั่งซื้อ"
        Me.gbSearchCriteria.ResumeLayout(False)
        Me.gbSearchCriteria.PerformLayout()
        CType(Me.grdPo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbSearchCriteria As System.Windows.Forms.GroupBox
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents cboCondition As System.Windows.Forms.ComboBox
    Friend WithEvents txtCondition As System.Windows.Forms.TextBox
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_select As System.Windows.Forms.Button
    Friend WithEvents grdPo As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPoI_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPoNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPoDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_QTY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_TotalQty As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
