<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVersion_Control_Assembly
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
        Me.panel2 = New System.Windows.Forms.Panel
        Me.label3 = New System.Windows.Forms.Label
        Me.btnBrowse = New System.Windows.Forms.Button
        Me.txtFile = New System.Windows.Forms.TextBox
        Me.propertyGrid1 = New System.Windows.Forms.PropertyGrid
        Me.label2 = New System.Windows.Forms.Label
        Me.panel1 = New System.Windows.Forms.Panel
        Me.label1 = New System.Windows.Forms.Label
        Me.btnCurrAsm = New System.Windows.Forms.Button
        Me.openFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.btnAssFileInfo = New System.Windows.Forms.Button
        Me.dataGridView1 = New System.Windows.Forms.DataGridView
        Me.nameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.versionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.fullNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.panel2.SuspendLayout()
        Me.panel1.SuspendLayout()
        CType(Me.dataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panel2
        '
        Me.panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.panel2.Controls.Add(Me.label3)
        Me.panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panel2.Location = New System.Drawing.Point(0, 64)
        Me.panel2.Name = "panel2"
        Me.panel2.Size = New System.Drawing.Size(708, 23)
        Me.panel2.TabIndex = 18
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Location = New System.Drawing.Point(3, 6)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(112, 13)
        Me.label3.TabIndex = 0
        Me.label3.Text = "Assembly Information :"
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(493, 25)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(32, 23)
        Me.btnBrowse.TabIndex = 17
        Me.btnBrowse.Text = "..."
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'txtFile
        '
        Me.txtFile.Location = New System.Drawing.Point(223, 25)
        Me.txtFile.Name = "txtFile"
        Me.txtFile.Size = New System.Drawing.Size(265, 20)
        Me.txtFile.TabIndex = 16
        '
        'propertyGrid1
        '
        Me.propertyGrid1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.propertyGrid1.Location = New System.Drawing.Point(0, 87)
        Me.propertyGrid1.Name = "propertyGrid1"
        Me.propertyGrid1.PropertySort = System.Windows.Forms.PropertySort.NoSort
        Me.propertyGrid1.Size = New System.Drawing.Size(708, 181)
        Me.propertyGrid1.TabIndex = 15
        Me.propertyGrid1.ToolbarVisible = False
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Location = New System.Drawing.Point(3, 6)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(139, 13)
        Me.label2.TabIndex = 0
        Me.label2.Text = "Assembly References Files :"
        '
        'panel1
        '
        Me.panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.panel1.Controls.Add(Me.label2)
        Me.panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panel1.Location = New System.Drawing.Point(0, 268)
        Me.panel1.Name = "panel1"
        Me.panel1.Size = New System.Drawing.Size(708, 23)
        Me.panel1.TabIndex = 14
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Location = New System.Drawing.Point(220, 5)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(76, 13)
        Me.label1.TabIndex = 13
        Me.label1.Text = "Assembly File :"
        '
        'btnCurrAsm
        '
        Me.btnCurrAsm.Location = New System.Drawing.Point(12, 5)
        Me.btnCurrAsm.Name = "btnCurrAsm"
        Me.btnCurrAsm.Size = New System.Drawing.Size(155, 40)
        Me.btnCurrAsm.TabIndex = 12
        Me.btnCurrAsm.Text = "Get Current Assembly Information"
        Me.btnCurrAsm.UseVisualStyleBackColor = True
        '
        'openFileDialog1
        '
        Me.openFileDialog1.FileName = "openFileDialog1"
        Me.openFileDialog1.Filter = "Assembly DLL File (*.dll)|*.dll|Assembly DLL File (*.dll)|*.dll|Assembly DLL File " & _
            "(*.dll)|*.dll|Assembly EXE File (*.dll)|*.exe"
        Me.openFileDialog1.Title = "Load Assembly File"
        '
        'btnAssFileInfo
        '
        Me.btnAssFileInfo.Location = New System.Drawing.Point(541, 5)
        Me.btnAssFileInfo.Name = "btnAssFileInfo"
        Me.btnAssFileInfo.Size = New System.Drawing.Size(155, 40)
        Me.btnAssFileInfo.TabIndex = 11
        Me.btnAssFileInfo.Text = "Get Assembly File Information"
        Me.btnAssFileInfo.UseVisualStyleBackColor = True
        '
        'dataGridView1
        '
        Me.dataGridView1.AllowUserToAddRows = False
        Me.dataGridView1.AllowUserToDeleteRows = False
        Me.dataGridView1.AllowUserToResizeRows = False
        Me.dataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.nameDataGridViewTextBoxColumn, Me.versionDataGridViewTextBoxColumn, Me.fullNameDataGridViewTextBoxColumn})
        Me.dataGridView1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.dataGridView1.Location = New System.Drawing.Point(0, 291)
        Me.dataGridView1.Name = "dataGridView1"
        Me.dataGridView1.ReadOnly = True
        Me.dataGridView1.Size = New System.Drawing.Size(708, 185)
        Me.dataGridView1.TabIndex = 10
        '
        'nameDataGridViewTextBoxColumn
        '
        Me.nameDataGridViewTextBoxColumn.DataPropertyName = "Name"
        Me.nameDataGridViewTextBoxColumn.HeaderText = "Name"
        Me.nameDataGridViewTextBoxColumn.Name = "nameDataGridViewTextBoxColumn"
        Me.nameDataGridViewTextBoxColumn.ReadOnly = True
        Me.nameDataGridViewTextBoxColumn.Width = 150
        '
        'versionDataGridViewTextBoxColumn
        '
        Me.versionDataGridViewTextBoxColumn.DataPropertyName = "Version"
        Me.versionDataGridViewTextBoxColumn.HeaderText = "Version"
        Me.versionDataGridViewTextBoxColumn.Name = "versionDataGridViewTextBoxColumn"
        Me.versionDataGridViewTextBoxColumn.ReadOnly = True
        Me.versionDataGridViewTextBoxColumn.Width = 150
        '
        'fullNameDataGridViewTextBoxColumn
        '
        Me.fullNameDataGridViewTextBoxColumn.DataPropertyName = "FullName"
        Me.fullNameDataGridViewTextBoxColumn.HeaderText = "Full Name"
        Me.fullNameDataGridViewTextBoxColumn.Name = "fullNameDataGridViewTextBoxColumn"
        Me.fullNameDataGridViewTextBoxColumn.ReadOnly = True
        Me.fullNameDataGridViewTextBoxColumn.Width = 300
        '
        'frmVersion_Control_Assembly
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(708, 476)
        Me.Controls.Add(Me.panel2)
        Me.Controls.Add(Me.btnBrowse)
        Me.Controls.Add(Me.txtFile)
        Me.Controls.Add(Me.propertyGrid1)
        Me.Controls.Add(Me.panel1)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.btnCurrAsm)
        Me.Controls.Add(Me.btnAssFileInfo)
        Me.Controls.Add(Me.dataGridView1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVersion_Control_Assembly"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Version Test Application"
        Me.panel2.ResumeLayout(False)
        Me.panel2.PerformLayout()
        Me.panel1.ResumeLayout(False)
        Me.panel1.PerformLayout()
        CType(Me.dataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents panel2 As System.Windows.Forms.Panel
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents btnBrowse As System.Windows.Forms.Button
    Private WithEvents txtFile As System.Windows.Forms.TextBox
    Private WithEvents propertyGrid1 As System.Windows.Forms.PropertyGrid
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents panel1 As System.Windows.Forms.Panel
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents btnCurrAsm As System.Windows.Forms.Button
    Private WithEvents openFileDialog1 As System.Windows.Forms.OpenFileDialog
    Private WithEvents btnAssFileInfo As System.Windows.Forms.Button
    Private WithEvents dataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents nameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents versionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents fullNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
