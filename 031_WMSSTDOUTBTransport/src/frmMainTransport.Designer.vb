<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainTransport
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainTransport))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.pnlMainTruckManifest = New System.Windows.Forms.Panel
        Me.btnExit = New System.Windows.Forms.Button
        Me.grbTransportDetail = New System.Windows.Forms.GroupBox
        Me.txtWeight_Percent = New System.Windows.Forms.TextBox
        Me.txtWeight_Use = New System.Windows.Forms.TextBox
        Me.lblWeight_Percent = New System.Windows.Forms.Label
        Me.txtVolume_Percent = New System.Windows.Forms.TextBox
        Me.txtVolume_Use = New System.Windows.Forms.TextBox
        Me.lblWeight_Use = New System.Windows.Forms.Label
        Me.txtWeight_Sum = New System.Windows.Forms.TextBox
        Me.txtVolume_Sum = New System.Windows.Forms.TextBox
        Me.lblVolume_Percent = New System.Windows.Forms.Label
        Me.lblWeight_Sum = New System.Windows.Forms.Label
        Me.lblVolume_Use = New System.Windows.Forms.Label
        Me.lblVolume_Sum = New System.Windows.Forms.Label
        Me.grbSearch = New System.Windows.Forms.GroupBox
        Me.btnPopup_Search = New System.Windows.Forms.Button
        Me.txtSearch = New System.Windows.Forms.TextBox
        Me.btnSearch = New System.Windows.Forms.Button
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.grbTransportDetail.SuspendLayout()
        Me.grbSearch.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.pnlMainTruckManifest)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnExit)
        Me.SplitContainer1.Panel2.Controls.Add(Me.grbTransportDetail)
        Me.SplitContainer1.Panel2.Controls.Add(Me.grbSearch)
        Me.SplitContainer1.Size = New System.Drawing.Size(1006, 706)
        Me.SplitContainer1.SplitterDistance = 592
        Me.SplitContainer1.TabIndex = 1
        '
        'pnlMainTruckManifest
        '
        Me.pnlMainTruckManifest.AutoScroll = True
        Me.pnlMainTruckManifest.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMainTruckManifest.Location = New System.Drawing.Point(0, 0)
        Me.pnlMainTruckManifest.Name = "pnlMainTruckManifest"
        Me.pnlMainTruckManifest.Size = New System.Drawing.Size(1006, 592)
        Me.pnlMainTruckManifest.TabIndex = 1
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(887, 69)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 9
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'grbTransportDetail
        '
        Me.grbTransportDetail.Controls.Add(Me.txtWeight_Percent)
        Me.grbTransportDetail.Controls.Add(Me.txtWeight_Use)
        Me.grbTransportDetail.Controls.Add(Me.lblWeight_Percent)
        Me.grbTransportDetail.Controls.Add(Me.txtVolume_Percent)
        Me.grbTransportDetail.Controls.Add(Me.txtVolume_Use)
        Me.grbTransportDetail.Controls.Add(Me.lblWeight_Use)
        Me.grbTransportDetail.Controls.Add(Me.txtWeight_Sum)
        Me.grbTransportDetail.Controls.Add(Me.txtVolume_Sum)
        Me.grbTransportDetail.Controls.Add(Me.lblVolume_Percent)
        Me.grbTransportDetail.Controls.Add(Me.lblWeight_Sum)
        Me.grbTransportDetail.Controls.Add(Me.lblVolume_Use)
        Me.grbTransportDetail.Controls.Add(Me.lblVolume_Sum)
        Me.grbTransportDetail.Location = New System.Drawing.Point(3, 3)
        Me.grbTransportDetail.Name = "grbTransportDetail"
        Me.grbTransportDetail.Size = New System.Drawing.Size(639, 104)
        Me.grbTransportDetail.TabIndex = 0
        Me.grbTransportDetail.TabStop = False
        Me.grbTransportDetail.Text = "รายละเอียด"
        '
        'txtWeight_Percent
        '
        Me.txtWeight_Percent.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtWeight_Percent.Location = New System.Drawing.Point(468, 26)
        Me.txtWeight_Percent.Name = "txtWeight_Percent"
        Me.txtWeight_Percent.ReadOnly = True
        Me.txtWeight_Percent.Size = New System.Drawing.Size(100, 20)
        Me.txtWeight_Percent.TabIndex = 6
        Me.txtWeight_Percent.Text = "0.0000"
        '
        'txtWeight_Use
        '
        Me.txtWeight_Use.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtWeight_Use.Location = New System.Drawing.Point(279, 26)
        Me.txtWeight_Use.Name = "txtWeight_Use"
        Me.txtWeight_Use.ReadOnly = True
        Me.txtWeight_Use.Size = New System.Drawing.Size(100, 20)
        Me.txtWeight_Use.TabIndex = 6
        Me.txtWeight_Use.Text = "0.0000"
        '
        'lblWeight_Percent
        '
        Me.lblWeight_Percent.AutoSize = True
        Me.lblWeight_Percent.Location = New System.Drawing.Point(407, 29)
        Me.lblWeight_Percent.Name = "lblWeight_Percent"
        Me.lblWeight_Percent.Size = New System.Drawing.Size(55, 13)
        Me.lblWeight_Percent.TabIndex = 4
        Me.lblWeight_Percent.Text = "%ใช้งาน : "
        '
        'txtVolume_Percent
        '
        Me.txtVolume_Percent.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtVolume_Percent.Location = New System.Drawing.Point(468, 52)
        Me.txtVolume_Percent.Name = "txtVolume_Percent"
        Me.txtVolume_Percent.ReadOnly = True
        Me.txtVolume_Percent.Size = New System.Drawing.Size(100, 20)
        Me.txtVolume_Percent.TabIndex = 5
        Me.txtVolume_Percent.Text = "0.0000"
        '
        'txtVolume_Use
        '
        Me.txtVolume_Use.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtVolume_Use.Location = New System.Drawing.Point(279, 52)
        Me.txtVolume_Use.Name = "txtVolume_Use"
        Me.txtVolume_Use.ReadOnly = True
        Me.txtVolume_Use.Size = New System.Drawing.Size(100, 20)
        Me.txtVolume_Use.TabIndex = 5
        Me.txtVolume_Use.Text = "0.0000"
        '
        'lblWeight_Use
        '
        Me.lblWeight_Use.AutoSize = True
        Me.lblWeight_Use.Location = New System.Drawing.Point(191, 29)
        Me.lblWeight_Use.Name = "lblWeight_Use"
        Me.lblWeight_Use.Size = New System.Drawing.Size(84, 13)
        Me.lblWeight_Use.TabIndex = 4
        Me.lblWeight_Use.Text = "น้ำหนักใช้แล้ว : "
        '
        'txtWeight_Sum
        '
        Me.txtWeight_Sum.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtWeight_Sum.Location = New System.Drawing.Point(88, 26)
        Me.txtWeight_Sum.Name = "txtWeight_Sum"
        Me.txtWeight_Sum.ReadOnly = True
        Me.txtWeight_Sum.Size = New System.Drawing.Size(100, 20)
        Me.txtWeight_Sum.TabIndex = 2
        Me.txtWeight_Sum.Text = "0.0000"
        '
        'txtVolume_Sum
        '
        Me.txtVolume_Sum.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtVolume_Sum.Location = New System.Drawing.Point(88, 52)
        Me.txtVolume_Sum.Name = "txtVolume_Sum"
        Me.txtVolume_Sum.ReadOnly = True
        Me.txtVolume_Sum.Size = New System.Drawing.Size(100, 20)
        Me.txtVolume_Sum.TabIndex = 1
        Me.txtVolume_Sum.Text = "0.0000"
        '
        'lblVolume_Percent
        '
        Me.lblVolume_Percent.AutoSize = True
        Me.lblVolume_Percent.Location = New System.Drawing.Point(404, 55)
        Me.lblVolume_Percent.Name = "lblVolume_Percent"
        Me.lblVolume_Percent.Size = New System.Drawing.Size(58, 13)
        Me.lblVolume_Percent.TabIndex = 3
        Me.lblVolume_Percent.Text = "% ใช้งาน : "
        '
        'lblWeight_Sum
        '
        Me.lblWeight_Sum.AutoSize = True
        Me.lblWeight_Sum.Location = New System.Drawing.Point(14, 29)
        Me.lblWeight_Sum.Name = "lblWeight_Sum"
        Me.lblWeight_Sum.Size = New System.Drawing.Size(70, 13)
        Me.lblWeight_Sum.TabIndex = 0
        Me.lblWeight_Sum.Text = "น้ำหนักรวม : "
        '
        'lblVolume_Use
        '
        Me.lblVolume_Use.AutoSize = True
        Me.lblVolume_Use.Location = New System.Drawing.Point(188, 55)
        Me.lblVolume_Use.Name = "lblVolume_Use"
        Me.lblVolume_Use.Size = New System.Drawing.Size(87, 13)
        Me.lblVolume_Use.TabIndex = 3
        Me.lblVolume_Use.Text = "ปริมาตรใช้แล้ว : "
        '
        'lblVolume_Sum
        '
        Me.lblVolume_Sum.AutoSize = True
        Me.lblVolume_Sum.Location = New System.Drawing.Point(9, 55)
        Me.lblVolume_Sum.Name = "lblVolume_Sum"
        Me.lblVolume_Sum.Size = New System.Drawing.Size(73, 13)
        Me.lblVolume_Sum.TabIndex = 0
        Me.lblVolume_Sum.Text = "ปริมาตรรวม : "
        '
        'grbSearch
        '
        Me.grbSearch.Controls.Add(Me.btnPopup_Search)
        Me.grbSearch.Controls.Add(Me.txtSearch)
        Me.grbSearch.Controls.Add(Me.btnSearch)
        Me.grbSearch.Location = New System.Drawing.Point(648, 3)
        Me.grbSearch.Name = "grbSearch"
        Me.grbSearch.Size = New System.Drawing.Size(355, 60)
        Me.grbSearch.TabIndex = 1
        Me.grbSearch.TabStop = False
        Me.grbSearch.Text = "ค้นหา"
        '
        'btnPopup_Search
        '
        Me.btnPopup_Search.Location = New System.Drawing.Point(145, 16)
        Me.btnPopup_Search.Name = "btnPopup_Search"
        Me.btnPopup_Search.Size = New System.Drawing.Size(28, 23)
        Me.btnPopup_Search.TabIndex = 8
        Me.btnPopup_Search.Text = "..."
        Me.btnPopup_Search.UseVisualStyleBackColor = True
        '
        'txtSearch
        '
        Me.txtSearch.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSearch.Location = New System.Drawing.Point(18, 18)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.ReadOnly = True
        Me.txtSearch.Size = New System.Drawing.Size(121, 20)
        Me.txtSearch.TabIndex = 7
        '
        'btnSearch
        '
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(239, 16)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(107, 38)
        Me.btnSearch.TabIndex = 4
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'frmMainTransport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1006, 706)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMainTransport"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ข้อมูลรถ"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.grbTransportDetail.ResumeLayout(False)
        Me.grbTransportDetail.PerformLayout()
        Me.grbSearch.ResumeLayout(False)
        Me.grbSearch.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents pnlMainTruckManifest As System.Windows.Forms.Panel
    Friend WithEvents grbTransportDetail As System.Windows.Forms.GroupBox
    Friend WithEvents txtWeight_Sum As System.Windows.Forms.TextBox
    Friend WithEvents txtVolume_Sum As System.Windows.Forms.TextBox
    Friend WithEvents lblVolume_Sum As System.Windows.Forms.Label
    Friend WithEvents lblWeight_Sum As System.Windows.Forms.Label
    Friend WithEvents txtWeight_Use As System.Windows.Forms.TextBox
    Friend WithEvents txtVolume_Use As System.Windows.Forms.TextBox
    Friend WithEvents lblVolume_Use As System.Windows.Forms.Label
    Friend WithEvents lblWeight_Use As System.Windows.Forms.Label
    Friend WithEvents txtWeight_Percent As System.Windows.Forms.TextBox
    Friend WithEvents lblWeight_Percent As System.Windows.Forms.Label
    Friend WithEvents txtVolume_Percent As System.Windows.Forms.TextBox
    Friend WithEvents lblVolume_Percent As System.Windows.Forms.Label
    Friend WithEvents grbSearch As System.Windows.Forms.GroupBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents btnPopup_Search As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
End Class
