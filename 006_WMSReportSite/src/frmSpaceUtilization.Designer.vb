<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSpaceUtilization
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSpaceUtilization))
        Me.dsSpaceUtilization = New System.Data.DataSet
        Me.dtSpaceUtilization = New System.Data.DataTable
        Me.col_WareHouse_Index = New System.Data.DataColumn
        Me.col_Use_Qty = New System.Data.DataColumn
        Me.col_Free_Qty = New System.Data.DataColumn
        Me.col_WareHouse_Name = New System.Data.DataColumn
        Me.col_Max_Qty = New System.Data.DataColumn
        Me.rdbVol = New System.Windows.Forms.RadioButton
        Me.rdbWeight = New System.Windows.Forms.RadioButton
        Me.rdbQty = New System.Windows.Forms.RadioButton
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnExport = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.chartSpaceUtilization = New C1.Win.C1Chart.C1Chart
        CType(Me.dsSpaceUtilization, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSpaceUtilization, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.chartSpaceUtilization, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsSpaceUtilization
        '
        Me.dsSpaceUtilization.DataSetName = "dsSpaceUtilization"
        Me.dsSpaceUtilization.Tables.AddRange(New System.Data.DataTable() {Me.dtSpaceUtilization})
        '
        'dtSpaceUtilization
        '
        Me.dtSpaceUtilization.Columns.AddRange(New System.Data.DataColumn() {Me.col_WareHouse_Index, Me.col_Use_Qty, Me.col_Free_Qty, Me.col_WareHouse_Name, Me.col_Max_Qty})
        Me.dtSpaceUtilization.TableName = "dtSpaceUtilization"
        '
        'col_WareHouse_Index
        '
        Me.col_WareHouse_Index.ColumnName = "WareHouse_Index"
        '
        'col_Use_Qty
        '
        Me.col_Use_Qty.ColumnName = "Use_Qty"
        Me.col_Use_Qty.DataType = GetType(Double)
        '
        'col_Free_Qty
        '
        Me.col_Free_Qty.ColumnName = "Free_Qty"
        Me.col_Free_Qty.DataType = GetType(Double)
        '
        'col_WareHouse_Name
        '
        Me.col_WareHouse_Name.ColumnName = "WareHouse_Name"
        '
        'col_Max_Qty
        '
        Me.col_Max_Qty.ColumnName = "Max_Qty"
        '
        'rdbVol
        '
        Me.rdbVol.AutoSize = True
        Me.rdbVol.Location = New System.Drawing.Point(188, 19)
        Me.rdbVol.Name = "rdbVol"
        Me.rdbVol.Size = New System.Drawing.Size(63, 17)
        Me.rdbVol.TabIndex = 1
        Me.rdbVol.TabStop = True
        Me.rdbVol.Text = "ปริมาตร"
        Me.rdbVol.UseVisualStyleBackColor = True
        '
        'rdbWeight
        '
        Me.rdbWeight.AutoSize = True
        Me.rdbWeight.Location = New System.Drawing.Point(108, 19)
        Me.rdbWeight.Name = "rdbWeight"
        Me.rdbWeight.Size = New System.Drawing.Size(60, 17)
        Me.rdbWeight.TabIndex = 1
        Me.rdbWeight.TabStop = True
        Me.rdbWeight.Text = "น้ำหนัก"
        Me.rdbWeight.UseVisualStyleBackColor = True
        '
        'rdbQty
        '
        Me.rdbQty.AutoSize = True
        Me.rdbQty.Checked = True
        Me.rdbQty.Location = New System.Drawing.Point(34, 19)
        Me.rdbQty.Name = "rdbQty"
        Me.rdbQty.Size = New System.Drawing.Size(58, 17)
        Me.rdbQty.TabIndex = 0
        Me.rdbQty.TabStop = True
        Me.rdbQty.Text = "จำนวน"
        Me.rdbQty.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(715, 539)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 38)
        Me.btnExit.TabIndex = 6
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnExport
        '
        Me.btnExport.Image = My.Resources.Resources.Save
        Me.btnExport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExport.Location = New System.Drawing.Point(292, 539)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(100, 38)
        Me.btnExport.TabIndex = 7
        Me.btnExport.Text = "Export"
        Me.btnExport.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rdbQty)
        Me.GroupBox1.Controls.Add(Me.rdbVol)
        Me.GroupBox1.Controls.Add(Me.rdbWeight)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 530)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(274, 47)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "คำนวณจาก"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = resources.GetString("SaveFileDialog1.Filter")
        Me.SaveFileDialog1.RestoreDirectory = True
        '
        'chartSpaceUtilization
        '
        Me.chartSpaceUtilization.BackColor = System.Drawing.Color.White
        Me.chartSpaceUtilization.DataSource = Me.dsSpaceUtilization
        Me.chartSpaceUtilization.Location = New System.Drawing.Point(6, 5)
        Me.chartSpaceUtilization.Name = "chartSpaceUtilization"
        Me.chartSpaceUtilization.PropBag = resources.GetString("chartSpaceUtilization.PropBag")
        Me.chartSpaceUtilization.Size = New System.Drawing.Size(809, 525)
        Me.chartSpaceUtilization.TabIndex = 8
        '
        'frmSpaceUtilization
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(823, 583)
        Me.Controls.Add(Me.chartSpaceUtilization)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.btnExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSpaceUtilization"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "กราฟแสดงการใช้พื้นที่ตามคลัง"
        CType(Me.dsSpaceUtilization, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSpaceUtilization, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.chartSpaceUtilization, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rdbVol As System.Windows.Forms.RadioButton
    Friend WithEvents rdbWeight As System.Windows.Forms.RadioButton
    Friend WithEvents rdbQty As System.Windows.Forms.RadioButton
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents dsSpaceUtilization As System.Data.DataSet
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents dtSpaceUtilization As System.Data.DataTable
    Friend WithEvents col_WareHouse_Index As System.Data.DataColumn
    Friend WithEvents col_Use_Qty As System.Data.DataColumn
    Friend WithEvents col_Free_Qty As System.Data.DataColumn
    Friend WithEvents col_WareHouse_Name As System.Data.DataColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents col_Max_Qty As System.Data.DataColumn
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents chartSpaceUtilization As C1.Win.C1Chart.C1Chart
End Class
