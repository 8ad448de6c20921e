<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmASN_SelectItemPrint
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.BttCancel = New System.Windows.Forms.Button
        Me.BttPrint = New System.Windows.Forms.Button
        Me.grdASNSELECT = New System.Windows.Forms.DataGridView
        Me.Item_Seq = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Str8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EDI_Gen_XP_TotalQty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Str7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AdvanceShipNoticeItem_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.chkall = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rdSort2 = New System.Windows.Forms.RadioButton
        Me.rdSort1 = New System.Windows.Forms.RadioButton
        Me.BntGridMng = New System.Windows.Forms.Button
        Me.OptDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.SkuIdDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SkuDESDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PLotDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.QtyDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DsSelectItemBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsDRARITRO_RPT_ASN = New WMS_STD_INB_Report.dsRPT_ASN
        CType(Me.grdASNSELECT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DsSelectItemBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsDRARITRO_RPT_ASN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BttCancel
        '
        Me.BttCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttCancel.Image = Global.WMS_STD_INB_ASN.My.Resources.Resources.ออกจากระบบ
        Me.BttCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BttCancel.Location = New System.Drawing.Point(899, 296)
        Me.BttCancel.Name = "BttCancel"
        Me.BttCancel.Size = New System.Drawing.Size(88, 33)
        Me.BttCancel.TabIndex = 6
        Me.BttCancel.Text = "      &Close"
        Me.BttCancel.UseVisualStyleBackColor = True
        '
        'BttPrint
        '
        Me.BttPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttPrint.Image = Global.WMS_STD_INB_ASN.My.Resources.Resources.print
        Me.BttPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BttPrint.Location = New System.Drawing.Point(805, 296)
        Me.BttPrint.Name = "BttPrint"
        Me.BttPrint.Size = New System.Drawing.Size(88, 33)
        Me.BttPrint.TabIndex = 5
        Me.BttPrint.Text = "       &Print"
        Me.BttPrint.UseVisualStyleBackColor = True
        '
        'grdASNSELECT
        '
        Me.grdASNSELECT.AllowUserToAddRows = False
        Me.grdASNSELECT.AllowUserToDeleteRows = False
        Me.grdASNSELECT.AllowUserToOrderColumns = True
        Me.grdASNSELECT.AutoGenerateColumns = False
        Me.grdASNSELECT.BackgroundColor = System.Drawing.Color.White
        Me.grdASNSELECT.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdASNSELECT.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.OptDataGridViewTextBoxColumn, Me.Item_Seq, Me.SkuIdDataGridViewTextBoxColumn, Me.SkuDESDataGridViewTextBoxColumn, Me.PLotDataGridViewTextBoxColumn, Me.Str8, Me.QtyDataGridViewTextBoxColumn, Me.EDI_Gen_XP_TotalQty, Me.Str7, Me.AdvanceShipNoticeItem_Index})
        Me.grdASNSELECT.DataSource = Me.DsSelectItemBindingSource
        Me.grdASNSELECT.Location = New System.Drawing.Point(12, 12)
        Me.grdASNSELECT.Name = "grdASNSELECT"
        Me.grdASNSELECT.Size = New System.Drawing.Size(974, 272)
        Me.grdASNSELECT.TabIndex = 7
        '
        'Item_Seq
        '
        Me.Item_Seq.DataPropertyName = "Item_Seq"
        Me.Item_Seq.HeaderText = "Line No."
        Me.Item_Seq.Name = "Item_Seq"
        '
        'Str8
        '
        Me.Str8.DataPropertyName = "Str8"
        Me.Str8.HeaderText = "Receiving Inv. No."
        Me.Str8.Name = "Str8"
        Me.Str8.Width = 150
        '
        'EDI_Gen_XP_TotalQty
        '
        Me.EDI_Gen_XP_TotalQty.DataPropertyName = "EDI_Gen_XP_TotalQty"
        Me.EDI_Gen_XP_TotalQty.HeaderText = "Qty GENXP"
        Me.EDI_Gen_XP_TotalQty.Name = "EDI_Gen_XP_TotalQty"
        '
        'Str7
        '
        Me.Str7.DataPropertyName = "Str7"
        Me.Str7.HeaderText = "Notification No."
        Me.Str7.Name = "Str7"
        Me.Str7.Width = 150
        '
        'AdvanceShipNoticeItem_Index
        '
        Me.AdvanceShipNoticeItem_Index.DataPropertyName = "AdvanceShipNoticeItem_Index"
        Me.AdvanceShipNoticeItem_Index.HeaderText = "AdvanceShipNoticeItem_Index"
        Me.AdvanceShipNoticeItem_Index.Name = "AdvanceShipNoticeItem_Index"
        '
        'chkall
        '
        Me.chkall.AutoSize = True
        Me.chkall.Location = New System.Drawing.Point(62, 17)
        Me.chkall.Name = "chkall"
        Me.chkall.Size = New System.Drawing.Size(15, 14)
        Me.chkall.TabIndex = 8
        Me.chkall.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.rdSort2)
        Me.GroupBox1.Controls.Add(Me.rdSort1)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 289)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(244, 42)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Option Sort By"
        '
        'rdSort2
        '
        Me.rdSort2.AutoSize = True
        Me.rdSort2.Checked = True
        Me.rdSort2.Location = New System.Drawing.Point(6, 14)
        Me.rdSort2.Name = "rdSort2"
        Me.rdSort2.Size = New System.Drawing.Size(98, 17)
        Me.rdSort2.TabIndex = 1
        Me.rdSort2.TabStop = True
        Me.rdSort2.Text = "Line Sequential"
        Me.rdSort2.UseVisualStyleBackColor = True
        '
        'rdSort1
        '
        Me.rdSort1.AutoSize = True
        Me.rdSort1.Location = New System.Drawing.Point(125, 14)
        Me.rdSort1.Name = "rdSort1"
        Me.rdSort1.Size = New System.Drawing.Size(113, 17)
        Me.rdSort1.TabIndex = 0
        Me.rdSort1.Text = "Product Code(A-Z)"
        Me.rdSort1.UseVisualStyleBackColor = True
        '
        'BntGridMng
        '
        Me.BntGridMng.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.BntGridMng.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BntGridMng.Location = New System.Drawing.Point(261, 292)
        Me.BntGridMng.Name = "BntGridMng"
        Me.BntGridMng.Size = New System.Drawing.Size(45, 38)
        Me.BntGridMng.TabIndex = 211
        Me.BntGridMng.Text = "Grid"
        Me.BntGridMng.UseVisualStyleBackColor = True
        '
        'OptDataGridViewTextBoxColumn
        '
        Me.OptDataGridViewTextBoxColumn.DataPropertyName = "Opt"
        Me.OptDataGridViewTextBoxColumn.FalseValue = "0"
        Me.OptDataGridViewTextBoxColumn.Frozen = True
        Me.OptDataGridViewTextBoxColumn.HeaderText = ""
        Me.OptDataGridViewTextBoxColumn.Name = "OptDataGridViewTextBoxColumn"
        Me.OptDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.OptDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.OptDataGridViewTextBoxColumn.TrueValue = "1"
        Me.OptDataGridViewTextBoxColumn.Width = 30
        '
        'SkuIdDataGridViewTextBoxColumn
        '
        Me.SkuIdDataGridViewTextBoxColumn.DataPropertyName = "Sku_Id"
        Me.SkuIdDataGridViewTextBoxColumn.HeaderText = "Product Code"
        Me.SkuIdDataGridViewTextBoxColumn.Name = "SkuIdDataGridViewTextBoxColumn"
        Me.SkuIdDataGridViewTextBoxColumn.ReadOnly = True
        '
        'SkuDESDataGridViewTextBoxColumn
        '
        Me.SkuDESDataGridViewTextBoxColumn.DataPropertyName = "Sku_DES"
        Me.SkuDESDataGridViewTextBoxColumn.HeaderText = "Product Name"
        Me.SkuDESDataGridViewTextBoxColumn.Name = "SkuDESDataGridViewTextBoxColumn"
        Me.SkuDESDataGridViewTextBoxColumn.ReadOnly = True
        '
        'PLotDataGridViewTextBoxColumn
        '
        Me.PLotDataGridViewTextBoxColumn.DataPropertyName = "PLot"
        Me.PLotDataGridViewTextBoxColumn.HeaderText = "Lot\Batch"
        Me.PLotDataGridViewTextBoxColumn.Name = "PLotDataGridViewTextBoxColumn"
        Me.PLotDataGridViewTextBoxColumn.ReadOnly = True
        '
        'QtyDataGridViewTextBoxColumn
        '
        Me.QtyDataGridViewTextBoxColumn.DataPropertyName = "Qty"
        Me.QtyDataGridViewTextBoxColumn.HeaderText = "Qty"
        Me.QtyDataGridViewTextBoxColumn.Name = "QtyDataGridViewTextBoxColumn"
        Me.QtyDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DsSelectItemBindingSource
        '
        Me.DsSelectItemBindingSource.DataMember = "dsSelectItem"
        Me.DsSelectItemBindingSource.DataSource = Me.DsDRARITRO_RPT_ASN
        '
        'DsDRARITRO_RPT_ASN
        '
        Me.DsDRARITRO_RPT_ASN.DataSetName = "dsDRARITRO_RPT_ASN"
        Me.DsDRARITRO_RPT_ASN.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'frmASN_SelectItemPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(998, 340)
        Me.Controls.Add(Me.BntGridMng)
        Me.Controls.Add(Me.BttPrint)
        Me.Controls.Add(Me.BttCancel)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.chkall)
        Me.Controls.Add(Me.grdASNSELECT)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1014, 379)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(582, 94)
        Me.Name = "frmASN_SelectItemPrint"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Report Options"
        CType(Me.grdASNSELECT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DsSelectItemBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsDRARITRO_RPT_ASN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BttCancel As System.Windows.Forms.Button
    Friend WithEvents BttPrint As System.Windows.Forms.Button
    Friend WithEvents grdASNSELECT As System.Windows.Forms.DataGridView
    Friend WithEvents DsSelectItemBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DsDRARITRO_RPT_ASN As WMS_STD_INB_Report.dsRPT_ASN
    Friend WithEvents chkall As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rdSort2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdSort1 As System.Windows.Forms.RadioButton
    Friend WithEvents OptDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Item_Seq As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SkuIdDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SkuDESDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PLotDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Str8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QtyDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EDI_Gen_XP_TotalQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Str7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AdvanceShipNoticeItem_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BntGridMng As System.Windows.Forms.Button
End Class
