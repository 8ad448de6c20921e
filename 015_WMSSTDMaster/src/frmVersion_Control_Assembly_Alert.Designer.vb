<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVersion_Control_Assembly_Alert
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
        Me.grdAssemblyVersion = New System.Windows.Forms.DataGridView()
        Me.col_Result = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Version = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Versiondb = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_FullName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Seq = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.panelHeader = New System.Windows.Forms.Panel()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PanelFooter = New System.Windows.Forms.Panel()
        Me.lblFooter = New System.Windows.Forms.Label()
        CType(Me.grdAssemblyVersion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelHeader.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanelFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdAssemblyVersion
        '
        Me.grdAssemblyVersion.AllowUserToAddRows = False
        Me.grdAssemblyVersion.AllowUserToDeleteRows = False
        Me.grdAssemblyVersion.AllowUserToResizeRows = False
        Me.grdAssemblyVersion.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdAssemblyVersion.BackgroundColor = System.Drawing.Color.White
        Me.grdAssemblyVersion.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdAssemblyVersion.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_Result, Me.col_Name, Me.col_Version, Me.col_Versiondb, Me.col_FullName, Me.col_Seq})
        Me.grdAssemblyVersion.Location = New System.Drawing.Point(0, 22)
        Me.grdAssemblyVersion.Name = "grdAssemblyVersion"
        Me.grdAssemblyVersion.ReadOnly = True
        Me.grdAssemblyVersion.Size = New System.Drawing.Size(958, 504)
        Me.grdAssemblyVersion.TabIndex = 2
        '
        'col_Result
        '
        Me.col_Result.Frozen = True
        Me.col_Result.HeaderText = "Result"
        Me.col_Result.Name = "col_Result"
        Me.col_Result.ReadOnly = True
        '
        'col_Name
        '
        Me.col_Name.DataPropertyName = "Name"
        Me.col_Name.Frozen = True
        Me.col_Name.HeaderText = "Name"
        Me.col_Name.Name = "col_Name"
        Me.col_Name.ReadOnly = True
        Me.col_Name.Width = 150
        '
        'col_Version
        '
        Me.col_Version.DataPropertyName = "Version"
        Me.col_Version.HeaderText = "Version (Application)"
        Me.col_Version.Name = "col_Version"
        Me.col_Version.ReadOnly = True
        Me.col_Version.Width = 150
        '
        'col_Versiondb
        '
        Me.col_Versiondb.HeaderText = "Version (Database)"
        Me.col_Versiondb.Name = "col_Versiondb"
        Me.col_Versiondb.ReadOnly = True
        Me.col_Versiondb.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.col_Versiondb.Width = 150
        '
        'col_FullName
        '
        Me.col_FullName.DataPropertyName = "FullName"
        Me.col_FullName.HeaderText = "Full Name"
        Me.col_FullName.Name = "col_FullName"
        Me.col_FullName.ReadOnly = True
        Me.col_FullName.Width = 365
        '
        'col_Seq
        '
        Me.col_Seq.HeaderText = "Seq"
        Me.col_Seq.Name = "col_Seq"
        Me.col_Seq.ReadOnly = True
        Me.col_Seq.Visible = False
        '
        'panelHeader
        '
        Me.panelHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.panelHeader.Controls.Add(Me.lblHeader)
        Me.panelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelHeader.Location = New System.Drawing.Point(0, 0)
        Me.panelHeader.Name = "panelHeader"
        Me.panelHeader.Size = New System.Drawing.Size(958, 22)
        Me.panelHeader.TabIndex = 1
        '
        'lblHeader
        '
        Me.lblHeader.AutoSize = True
        Me.lblHeader.Location = New System.Drawing.Point(3, 6)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(274, 13)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "© Dalrovel IT. Assembly References Version Control Files :"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.PanelFooter)
        Me.Panel2.Controls.Add(Me.grdAssemblyVersion)
        Me.Panel2.Controls.Add(Me.panelHeader)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(958, 549)
        Me.Panel2.TabIndex = 3
        '
        'PanelFooter
        '
        Me.PanelFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PanelFooter.Controls.Add(Me.lblFooter)
        Me.PanelFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelFooter.Location = New System.Drawing.Point(0, 527)
        Me.PanelFooter.Name = "PanelFooter"
        Me.PanelFooter.Size = New System.Drawing.Size(958, 22)
        Me.PanelFooter.TabIndex = 3
        '
        'lblFooter
        '
        Me.lblFooter.AutoSize = True
        Me.lblFooter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblFooter.Location = New System.Drawing.Point(3, 5)
        Me.lblFooter.Name = "lblFooter"
        Me.lblFooter.Size = New System.Drawing.Size(253, 13)
        Me.lblFooter.TabIndex = 0
        Me.lblFooter.Text = "© Dalrovel IT. Contact (support@kascoit.example)"
        '
        'frmVersion_Control_Assembly_Alert
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(958, 549)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVersion_Control_Assembly_Alert"
        Me.Opacity = 0
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Version Control Application (F5=Refresh)"
        CType(Me.grdAssemblyVersion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelHeader.ResumeLayout(False)
        Me.panelHeader.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.PanelFooter.ResumeLayout(False)
        Me.PanelFooter.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents grdAssemblyVersion As System.Windows.Forms.DataGridView
    Friend WithEvents col_Result As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Version As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Versiondb As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_FullName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Seq As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents panelHeader As System.Windows.Forms.Panel
    Private WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Private WithEvents PanelFooter As System.Windows.Forms.Panel
    Private WithEvents lblFooter As System.Windows.Forms.Label
End Class
