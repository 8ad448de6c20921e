<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucManagementReport_Menu
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucManagementReport_Menu))
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.gbMgntRptGroup1 = New System.Windows.Forms.GroupBox
        Me.btnMgntInven5 = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.btnMgntInven6 = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnMgntInven4 = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnMgntInven3 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnMgntInven2 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnMgntInven1 = New System.Windows.Forms.Button
        Me.lblMgntInventory1 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.btnMgntTP3 = New System.Windows.Forms.Button
        Me.Label21 = New System.Windows.Forms.Label
        Me.btnMgntTP2 = New System.Windows.Forms.Button
        Me.Label22 = New System.Windows.Forms.Label
        Me.btnMgntTP1 = New System.Windows.Forms.Button
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnMgntWH5 = New System.Windows.Forms.Button
        Me.btnMgntWH6 = New System.Windows.Forms.Button
        Me.btnMgntWH4 = New System.Windows.Forms.Button
        Me.btnMgntWH3 = New System.Windows.Forms.Button
        Me.btnMgntWH2 = New System.Windows.Forms.Button
        Me.btnMgntWH1 = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnMgntAging5 = New System.Windows.Forms.Button
        Me.btnMgntAging6 = New System.Windows.Forms.Button
        Me.btnMgntAging4 = New System.Windows.Forms.Button
        Me.btnMgntAging3 = New System.Windows.Forms.Button
        Me.btnMgntAging2 = New System.Windows.Forms.Button
        Me.btnMgntAging1 = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblLogOff = New System.Windows.Forms.Label
        Me.btnLogOff = New System.Windows.Forms.Button
        Me.gbMgntRptGroup1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Black
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(509, 78)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(113, 23)
        Me.Label6.TabIndex = 35
        Me.Label6.Text = "Aging Comparison"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Black
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(634, 78)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(113, 23)
        Me.Label7.TabIndex = 33
        Me.Label7.Text = "Average Aging"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Black
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(387, 78)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(113, 23)
        Me.Label8.TabIndex = 31
        Me.Label8.Text = "Aging Comparison"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Black
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(264, 78)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(113, 23)
        Me.Label9.TabIndex = 29
        Me.Label9.Text = "No Receiving (FQ)"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Black
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(512, 79)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(113, 23)
        Me.Label13.TabIndex = 33
        Me.Label13.Text = "Put-away Analysis"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Black
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(634, 78)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(113, 23)
        Me.Label14.TabIndex = 31
        Me.Label14.Text = "Virtual Warehouse"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label14.Visible = False
        '
        'gbMgntRptGroup1
        '
        Me.gbMgntRptGroup1.Controls.Add(Me.btnMgntInven5)
        Me.gbMgntRptGroup1.Controls.Add(Me.Label5)
        Me.gbMgntRptGroup1.Controls.Add(Me.btnMgntInven6)
        Me.gbMgntRptGroup1.Controls.Add(Me.Label4)
        Me.gbMgntRptGroup1.Controls.Add(Me.btnMgntInven4)
        Me.gbMgntRptGroup1.Controls.Add(Me.Label3)
        Me.gbMgntRptGroup1.Controls.Add(Me.btnMgntInven3)
        Me.gbMgntRptGroup1.Controls.Add(Me.Label2)
        Me.gbMgntRptGroup1.Controls.Add(Me.btnMgntInven2)
        Me.gbMgntRptGroup1.Controls.Add(Me.Label1)
        Me.gbMgntRptGroup1.Controls.Add(Me.btnMgntInven1)
        Me.gbMgntRptGroup1.Controls.Add(Me.lblMgntInventory1)
        Me.gbMgntRptGroup1.Location = New System.Drawing.Point(20, 29)
        Me.gbMgntRptGroup1.Name = "gbMgntRptGroup1"
        Me.gbMgntRptGroup1.Size = New System.Drawing.Size(762, 121)
        Me.gbMgntRptGroup1.TabIndex = 41
        Me.gbMgntRptGroup1.TabStop = False
        Me.gbMgntRptGroup1.Text = "Inventory Tracking and Analysis"
        '
        'btnMgntInven5
        '
        Me.btnMgntInven5.BackgroundImage = My.Resources.Resources.รายงาน_แสดงรายงาน
        Me.btnMgntInven5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnMgntInven5.Location = New System.Drawing.Point(509, 22)
        Me.btnMgntInven5.Name = "btnMgntInven5"
        Me.btnMgntInven5.Size = New System.Drawing.Size(113, 56)
        Me.btnMgntInven5.TabIndex = 34
        Me.btnMgntInven5.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Black
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(509, 78)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(113, 23)
        Me.Label5.TabIndex = 35
        Me.Label5.Text = "Balance by Category"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnMgntInven6
        '
        Me.btnMgntInven6.BackgroundImage = My.Resources.Resources.รายงาน_แสดงรายงาน
        Me.btnMgntInven6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnMgntInven6.Location = New System.Drawing.Point(634, 22)
        Me.btnMgntInven6.Name = "btnMgntInven6"
        Me.btnMgntInven6.Size = New System.Drawing.Size(113, 56)
        Me.btnMgntInven6.TabIndex = 7
        Me.btnMgntInven6.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Black
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(634, 78)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(113, 23)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "Balance by Grade"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnMgntInven4
        '
        Me.btnMgntInven4.BackgroundImage = My.Resources.Resources.bar_graph
        Me.btnMgntInven4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnMgntInven4.Location = New System.Drawing.Point(387, 22)
        Me.btnMgntInven4.Name = "btnMgntInven4"
        Me.btnMgntInven4.Size = New System.Drawing.Size(113, 56)
        Me.btnMgntInven4.TabIndex = 30
        Me.btnMgntInven4.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Black
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(387, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(113, 23)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "Month-Year Balance"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnMgntInven3
        '
        Me.btnMgntInven3.Image = CType(resources.GetObject("btnMgntInven3.Image"), System.Drawing.Image)
        Me.btnMgntInven3.Location = New System.Drawing.Point(264, 22)
        Me.btnMgntInven3.Name = "btnMgntInven3"
        Me.btnMgntInven3.Size = New System.Drawing.Size(113, 56)
        Me.btnMgntInven3.TabIndex = 28
        Me.btnMgntInven3.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(264, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 23)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "Daily Balance"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnMgntInven2
        '
        Me.btnMgntInven2.Image = CType(resources.GetObject("btnMgntInven2.Image"), System.Drawing.Image)
        Me.btnMgntInven2.Location = New System.Drawing.Point(140, 22)
        Me.btnMgntInven2.Name = "btnMgntInven2"
        Me.btnMgntInven2.Size = New System.Drawing.Size(113, 56)
        Me.btnMgntInven2.TabIndex = 26
        Me.btnMgntInven2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(140, 78)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 23)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "Order Tracking"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnMgntInven1
        '
        Me.btnMgntInven1.Image = CType(resources.GetObject("btnMgntInven1.Image"), System.Drawing.Image)
        Me.btnMgntInven1.Location = New System.Drawing.Point(16, 22)
        Me.btnMgntInven1.Name = "btnMgntInven1"
        Me.btnMgntInven1.Size = New System.Drawing.Size(113, 56)
        Me.btnMgntInven1.TabIndex = 24
        Me.btnMgntInven1.UseVisualStyleBackColor = True
        '
        'lblMgntInventory1
        '
        Me.lblMgntInventory1.BackColor = System.Drawing.Color.Black
        Me.lblMgntInventory1.ForeColor = System.Drawing.Color.White
        Me.lblMgntInventory1.Location = New System.Drawing.Point(16, 78)
        Me.lblMgntInventory1.Name = "lblMgntInventory1"
        Me.lblMgntInventory1.Size = New System.Drawing.Size(113, 23)
        Me.lblMgntInventory1.TabIndex = 25
        Me.lblMgntInventory1.Text = "S/N Tracking"
        Me.lblMgntInventory1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnMgntTP3)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.btnMgntTP2)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.btnMgntTP1)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Location = New System.Drawing.Point(20, 410)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(391, 121)
        Me.GroupBox3.TabIndex = 44
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Transportation Analysis"
        '
        'btnMgntTP3
        '
        Me.btnMgntTP3.Image = CType(resources.GetObject("btnMgntTP3.Image"), System.Drawing.Image)
        Me.btnMgntTP3.Location = New System.Drawing.Point(264, 22)
        Me.btnMgntTP3.Name = "btnMgntTP3"
        Me.btnMgntTP3.Size = New System.Drawing.Size(113, 56)
        Me.btnMgntTP3.TabIndex = 28
        Me.btnMgntTP3.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Black
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(264, 78)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(113, 23)
        Me.Label21.TabIndex = 29
        Me.Label21.Text = "Transport Summary"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnMgntTP2
        '
        Me.btnMgntTP2.Image = CType(resources.GetObject("btnMgntTP2.Image"), System.Drawing.Image)
        Me.btnMgntTP2.Location = New System.Drawing.Point(140, 22)
        Me.btnMgntTP2.Name = "btnMgntTP2"
        Me.btnMgntTP2.Size = New System.Drawing.Size(113, 56)
        Me.btnMgntTP2.TabIndex = 26
        Me.btnMgntTP2.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Black
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(140, 78)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(113, 23)
        Me.Label22.TabIndex = 27
        Me.Label22.Text = "POD KPI"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnMgntTP1
        '
        Me.btnMgntTP1.Image = CType(resources.GetObject("btnMgntTP1.Image"), System.Drawing.Image)
        Me.btnMgntTP1.Location = New System.Drawing.Point(16, 22)
        Me.btnMgntTP1.Name = "btnMgntTP1"
        Me.btnMgntTP1.Size = New System.Drawing.Size(113, 56)
        Me.btnMgntTP1.TabIndex = 24
        Me.btnMgntTP1.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Black
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(16, 78)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(113, 23)
        Me.Label23.TabIndex = 25
        Me.Label23.Text = "Delivery KPI"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Black
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(264, 78)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(113, 23)
        Me.Label15.TabIndex = 29
        Me.Label15.Text = "Space Usage by Cat."
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Black
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(16, 78)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(113, 23)
        Me.Label17.TabIndex = 25
        Me.Label17.Text = "Space Usage by Bay"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Black
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(140, 78)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(113, 23)
        Me.Label16.TabIndex = 27
        Me.Label16.Text = "Space Used by Status"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Black
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(390, 79)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(113, 23)
        Me.Label12.TabIndex = 35
        Me.Label12.Text = "Picking Analysis"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnMgntWH5)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.btnMgntWH6)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.btnMgntWH4)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.btnMgntWH3)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.btnMgntWH2)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.btnMgntWH1)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Location = New System.Drawing.Point(20, 283)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(762, 121)
        Me.GroupBox2.TabIndex = 43
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Warehouse  Analysis"
        '
        'btnMgntWH5
        '
        Me.btnMgntWH5.BackgroundImage = My.Resources.Resources.bar_graph
        Me.btnMgntWH5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnMgntWH5.Location = New System.Drawing.Point(390, 23)
        Me.btnMgntWH5.Name = "btnMgntWH5"
        Me.btnMgntWH5.Size = New System.Drawing.Size(113, 56)
        Me.btnMgntWH5.TabIndex = 34
        Me.btnMgntWH5.UseVisualStyleBackColor = True
        '
        'btnMgntWH6
        '
        Me.btnMgntWH6.BackgroundImage = My.Resources.Resources.bar_graph
        Me.btnMgntWH6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnMgntWH6.Location = New System.Drawing.Point(512, 23)
        Me.btnMgntWH6.Name = "btnMgntWH6"
        Me.btnMgntWH6.Size = New System.Drawing.Size(113, 56)
        Me.btnMgntWH6.TabIndex = 7
        Me.btnMgntWH6.UseVisualStyleBackColor = True
        '
        'btnMgntWH4
        '
        Me.btnMgntWH4.Image = CType(resources.GetObject("btnMgntWH4.Image"), System.Drawing.Image)
        Me.btnMgntWH4.Location = New System.Drawing.Point(634, 22)
        Me.btnMgntWH4.Name = "btnMgntWH4"
        Me.btnMgntWH4.Size = New System.Drawing.Size(113, 56)
        Me.btnMgntWH4.TabIndex = 30
        Me.btnMgntWH4.UseVisualStyleBackColor = True
        Me.btnMgntWH4.Visible = False
        '
        'btnMgntWH3
        '
        Me.btnMgntWH3.BackgroundImage = My.Resources.Resources.รายงาน_แสดงรายงาน
        Me.btnMgntWH3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnMgntWH3.Location = New System.Drawing.Point(264, 22)
        Me.btnMgntWH3.Name = "btnMgntWH3"
        Me.btnMgntWH3.Size = New System.Drawing.Size(113, 56)
        Me.btnMgntWH3.TabIndex = 28
        Me.btnMgntWH3.UseVisualStyleBackColor = True
        '
        'btnMgntWH2
        '
        Me.btnMgntWH2.BackgroundImage = My.Resources.Resources.รายงาน_แสดงรายงาน
        Me.btnMgntWH2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnMgntWH2.Location = New System.Drawing.Point(140, 22)
        Me.btnMgntWH2.Name = "btnMgntWH2"
        Me.btnMgntWH2.Size = New System.Drawing.Size(113, 56)
        Me.btnMgntWH2.TabIndex = 26
        Me.btnMgntWH2.UseVisualStyleBackColor = True
        '
        'btnMgntWH1
        '
        Me.btnMgntWH1.BackgroundImage = My.Resources.Resources.bar_graph
        Me.btnMgntWH1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnMgntWH1.Location = New System.Drawing.Point(16, 22)
        Me.btnMgntWH1.Name = "btnMgntWH1"
        Me.btnMgntWH1.Size = New System.Drawing.Size(113, 56)
        Me.btnMgntWH1.TabIndex = 24
        Me.btnMgntWH1.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Black
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(140, 78)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(113, 23)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "Dead Stock"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnMgntAging5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.btnMgntAging6)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.btnMgntAging4)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.btnMgntAging3)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.btnMgntAging2)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.btnMgntAging1)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Location = New System.Drawing.Point(20, 156)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(762, 121)
        Me.GroupBox1.TabIndex = 42
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Stock Aging Analysis"
        '
        'btnMgntAging5
        '
        Me.btnMgntAging5.BackgroundImage = My.Resources.Resources.bar_graph
        Me.btnMgntAging5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnMgntAging5.Location = New System.Drawing.Point(509, 22)
        Me.btnMgntAging5.Name = "btnMgntAging5"
        Me.btnMgntAging5.Size = New System.Drawing.Size(113, 56)
        Me.btnMgntAging5.TabIndex = 34
        Me.btnMgntAging5.UseVisualStyleBackColor = True
        '
        'btnMgntAging6
        '
        Me.btnMgntAging6.BackgroundImage = My.Resources.Resources.รายงาน_แสดงรายงาน
        Me.btnMgntAging6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnMgntAging6.Location = New System.Drawing.Point(634, 22)
        Me.btnMgntAging6.Name = "btnMgntAging6"
        Me.btnMgntAging6.Size = New System.Drawing.Size(113, 56)
        Me.btnMgntAging6.TabIndex = 7
        Me.btnMgntAging6.UseVisualStyleBackColor = True
        '
        'btnMgntAging4
        '
        Me.btnMgntAging4.BackgroundImage = My.Resources.Resources.รายงาน_แสดงรายงาน
        Me.btnMgntAging4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnMgntAging4.Location = New System.Drawing.Point(387, 22)
        Me.btnMgntAging4.Name = "btnMgntAging4"
        Me.btnMgntAging4.Size = New System.Drawing.Size(113, 56)
        Me.btnMgntAging4.TabIndex = 30
        Me.btnMgntAging4.UseVisualStyleBackColor = True
        '
        'btnMgntAging3
        '
        Me.btnMgntAging3.Image = CType(resources.GetObject("btnMgntAging3.Image"), System.Drawing.Image)
        Me.btnMgntAging3.Location = New System.Drawing.Point(264, 22)
        Me.btnMgntAging3.Name = "btnMgntAging3"
        Me.btnMgntAging3.Size = New System.Drawing.Size(113, 56)
        Me.btnMgntAging3.TabIndex = 28
        Me.btnMgntAging3.UseVisualStyleBackColor = True
        '
        'btnMgntAging2
        '
        Me.btnMgntAging2.Image = CType(resources.GetObject("btnMgntAging2.Image"), System.Drawing.Image)
        Me.btnMgntAging2.Location = New System.Drawing.Point(140, 22)
        Me.btnMgntAging2.Name = "btnMgntAging2"
        Me.btnMgntAging2.Size = New System.Drawing.Size(113, 56)
        Me.btnMgntAging2.TabIndex = 26
        Me.btnMgntAging2.UseVisualStyleBackColor = True
        '
        'btnMgntAging1
        '
        Me.btnMgntAging1.Image = CType(resources.GetObject("btnMgntAging1.Image"), System.Drawing.Image)
        Me.btnMgntAging1.Location = New System.Drawing.Point(16, 22)
        Me.btnMgntAging1.Name = "btnMgntAging1"
        Me.btnMgntAging1.Size = New System.Drawing.Size(113, 56)
        Me.btnMgntAging1.TabIndex = 24
        Me.btnMgntAging1.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Black
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(16, 78)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(113, 23)
        Me.Label11.TabIndex = 25
        Me.Label11.Text = "Stock Aging"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLogOff
        '
        Me.lblLogOff.BackColor = System.Drawing.Color.Black
        Me.lblLogOff.ForeColor = System.Drawing.Color.White
        Me.lblLogOff.Location = New System.Drawing.Point(654, 489)
        Me.lblLogOff.Name = "lblLogOff"
        Me.lblLogOff.Size = New System.Drawing.Size(113, 23)
        Me.lblLogOff.TabIndex = 46
        Me.lblLogOff.Text = "Exit"
        Me.lblLogOff.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblLogOff.Visible = False
        '
        'btnLogOff
        '
        Me.btnLogOff.BackgroundImage = My.Resources.Resources.ออกจากระบบ
        Me.btnLogOff.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnLogOff.Location = New System.Drawing.Point(654, 432)
        Me.btnLogOff.Name = "btnLogOff"
        Me.btnLogOff.Size = New System.Drawing.Size(113, 56)
        Me.btnLogOff.TabIndex = 45
        Me.btnLogOff.UseVisualStyleBackColor = True
        Me.btnLogOff.Visible = False
        '
        'ucManagementReport_Menu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gbMgntRptGroup1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.btnLogOff)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblLogOff)
        Me.Name = "ucManagementReport_Menu"
        Me.Size = New System.Drawing.Size(802, 560)
        Me.gbMgntRptGroup1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents btnMgntAging6 As System.Windows.Forms.Button
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents btnMgntWH6 As System.Windows.Forms.Button
    Public WithEvents btnMgntAging4 As System.Windows.Forms.Button
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents btnMgntAging3 As System.Windows.Forms.Button
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents btnMgntAging2 As System.Windows.Forms.Button
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents btnMgntWH4 As System.Windows.Forms.Button
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents btnMgntWH3 As System.Windows.Forms.Button
    Public WithEvents gbMgntRptGroup1 As System.Windows.Forms.GroupBox
    Public WithEvents btnMgntInven5 As System.Windows.Forms.Button
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents btnMgntInven6 As System.Windows.Forms.Button
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents btnMgntInven4 As System.Windows.Forms.Button
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents btnMgntInven3 As System.Windows.Forms.Button
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents btnMgntInven2 As System.Windows.Forms.Button
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents btnMgntInven1 As System.Windows.Forms.Button
    Public WithEvents lblMgntInventory1 As System.Windows.Forms.Label
    Public WithEvents btnMgntAging5 As System.Windows.Forms.Button
    Public WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Public WithEvents btnMgntTP3 As System.Windows.Forms.Button
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents btnMgntTP2 As System.Windows.Forms.Button
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents btnMgntTP1 As System.Windows.Forms.Button
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents btnMgntWH1 As System.Windows.Forms.Button
    Public WithEvents btnMgntWH2 As System.Windows.Forms.Button
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents btnLogOff As System.Windows.Forms.Button
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents btnMgntWH5 As System.Windows.Forms.Button
    Public WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents btnMgntAging1 As System.Windows.Forms.Button
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents lblLogOff As System.Windows.Forms.Label

End Class
