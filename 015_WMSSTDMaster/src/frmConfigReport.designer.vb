<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfigReport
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
        Me.lblReportName = New System.Windows.Forms.Label()
        Me.lblReportGroup = New System.Windows.Forms.Label()
        Me.lblSeq = New System.Windows.Forms.Label()
        Me.lblDataSetName = New System.Windows.Forms.Label()
        Me.lblDataTableName = New System.Windows.Forms.Label()
        Me.lblViewName = New System.Windows.Forms.Label()
        Me.lblReportPath = New System.Windows.Forms.Label()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.lblProcessId = New System.Windows.Forms.Label()
        Me.txtReportName = New System.Windows.Forms.TextBox()
        Me.txtReportGroup = New System.Windows.Forms.TextBox()
        Me.txtSeq = New System.Windows.Forms.TextBox()
        Me.txtDataSetName = New System.Windows.Forms.TextBox()
        Me.txtDataTableName = New System.Windows.Forms.TextBox()
        Me.txtViewName = New System.Windows.Forms.TextBox()
        Me.txtReportPath = New System.Windows.Forms.TextBox()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.cboProcessId = New System.Windows.Forms.ComboBox()
        Me.chkIsVisible = New System.Windows.Forms.CheckBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblReportName
        '
        Me.lblReportName.AutoSize = True
        Me.lblReportName.Location = New System.Drawing.Point(36, 14)
        Me.lblReportName.Name = "lblReportName"
        Me.lblReportName.Size = New System.Drawing.Size(73, 13)
        Me.lblReportName.TabIndex = 0
        Me.lblReportName.Text = "Report Name:"
        '
        'lblReportGroup
        '
        Me.lblReportGroup.AutoSize = True
        Me.lblReportGroup.Location = New System.Drawing.Point(35, 45)
        Me.lblReportGroup.Name = "lblReportGroup"
        Me.lblReportGroup.Size = New System.Drawing.Size(74, 13)
        Me.lblReportGroup.TabIndex = 1
        Me.lblReportGroup.Text = "Report Group:"
        '
        'lblSeq
        '
        Me.lblSeq.AutoSize = True
        Me.lblSeq.Location = New System.Drawing.Point(80, 77)
        Me.lblSeq.Name = "lblSeq"
        Me.lblSeq.Size = New System.Drawing.Size(29, 13)
        Me.lblSeq.TabIndex = 2
        Me.lblSeq.Text = "Seq:"
        '
        'lblDataSetName
        '
        Me.lblDataSetName.AutoSize = True
        Me.lblDataSetName.Location = New System.Drawing.Point(29, 109)
        Me.lblDataSetName.Name = "lblDataSetName"
        Me.lblDataSetName.Size = New System.Drawing.Size(80, 13)
        Me.lblDataSetName.TabIndex = 3
        Me.lblDataSetName.Text = "DataSet Name:"
        '
        'lblDataTableName
        '
        Me.lblDataTableName.AutoSize = True
        Me.lblDataTableName.Location = New System.Drawing.Point(18, 141)
        Me.lblDataTableName.Name = "lblDataTableName"
        Me.lblDataTableName.Size = New System.Drawing.Size(91, 13)
        Me.lblDataTableName.TabIndex = 4
        Me.lblDataTableName.Text = "DataTable Name:"
        '
        'lblViewName
        '
        Me.lblViewName.AutoSize = True
        Me.lblViewName.Location = New System.Drawing.Point(45, 173)
        Me.lblViewName.Name = "lblViewName"
        Me.lblViewName.Size = New System.Drawing.Size(64, 13)
        Me.lblViewName.TabIndex = 5
        Me.lblViewName.Text = "View Name:"
        '
        'lblReportPath
        '
        Me.lblReportPath.AutoSize = True
        Me.lblReportPath.Location = New System.Drawing.Point(42, 205)
        Me.lblReportPath.Name = "lblReportPath"
        Me.lblReportPath.Size = New System.Drawing.Size(67, 13)
        Me.lblReportPath.TabIndex = 6
        Me.lblReportPath.Text = "Report Path:"
        '
        'lblDescription
        '
        Me.lblDescription.AutoSize = True
        Me.lblDescription.Location = New System.Drawing.Point(46, 237)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(63, 13)
        Me.lblDescription.TabIndex = 7
        Me.lblDescription.Text = "Description:"
        '
        'lblProcessId
        '
        Me.lblProcessId.AutoSize = True
        Me.lblProcessId.Location = New System.Drawing.Point(49, 306)
        Me.lblProcessId.Name = "lblProcessId"
        Me.lblProcessId.Size = New System.Drawing.Size(60, 13)
        Me.lblProcessId.TabIndex = 8
        Me.lblProcessId.Text = "Process Id:"
        '
        'txtReportName
        '
        Me.txtReportName.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtReportName.Location = New System.Drawing.Point(112, 10)
        Me.txtReportName.Name = "txtReportName"
        Me.txtReportName.Size = New System.Drawing.Size(159, 20)
        Me.txtReportName.TabIndex = 10
        '
        'txtReportGroup
        '
        Me.txtReportGroup.Location = New System.Drawing.Point(112, 42)
        Me.txtReportGroup.Name = "txtReportGroup"
        Me.txtReportGroup.Size = New System.Drawing.Size(159, 20)
        Me.txtReportGroup.TabIndex = 11
        '
        'txtSeq
        '
        Me.txtSeq.Location = New System.Drawing.Point(112, 74)
        Me.txtSeq.Name = "txtSeq"
        Me.txtSeq.Size = New System.Drawing.Size(51, 20)
        Me.txtSeq.TabIndex = 12
        '
        'txtDataSetName
        '
        Me.txtDataSetName.Location = New System.Drawing.Point(112, 106)
        Me.txtDataSetName.Name = "txtDataSetName"
        Me.txtDataSetName.Size = New System.Drawing.Size(244, 20)
        Me.txtDataSetName.TabIndex = 13
        '
        'txtDataTableName
        '
        Me.txtDataTableName.Location = New System.Drawing.Point(112, 138)
        Me.txtDataTableName.Name = "txtDataTableName"
        Me.txtDataTableName.Size = New System.Drawing.Size(244, 20)
        Me.txtDataTableName.TabIndex = 14
        '
        'txtViewName
        '
        Me.txtViewName.Location = New System.Drawing.Point(112, 170)
        Me.txtViewName.Name = "txtViewName"
        Me.txtViewName.Size = New System.Drawing.Size(244, 20)
        Me.txtViewName.TabIndex = 15
        '
        'txtReportPath
        '
        Me.txtReportPath.Location = New System.Drawing.Point(112, 202)
        Me.txtReportPath.Name = "txtReportPath"
        Me.txtReportPath.Size = New System.Drawing.Size(353, 20)
        Me.txtReportPath.TabIndex = 16
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(112, 234)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(353, 57)
        Me.txtDescription.TabIndex = 17
        '
        'cboProcessId
        '
        Me.cboProcessId.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProcessId.FormattingEnabled = True
        Me.cboProcessId.Location = New System.Drawing.Point(112, 303)
        Me.cboProcessId.Name = "cboProcessId"
        Me.cboProcessId.Size = New System.Drawing.Size(121, 21)
        Me.cboProcessId.TabIndex = 18
        '
        'chkIsVisible
        '
        Me.chkIsVisible.AutoSize = True
        Me.chkIsVisible.Location = New System.Drawing.Point(112, 333)
        Me.chkIsVisible.Name = "chkIsVisible"
        Me.chkIsVisible.Size = New System.Drawing.Size(64, 17)
        Me.chkIsVisible.TabIndex = 19
        Me.chkIsVisible.Text = "IsVisible"
        Me.chkIsVisible.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(12, 385)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(98, 36)
        Me.btnSave.TabIndex = 20
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(367, 385)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(98, 36)
        Me.btnExit.TabIndex = 21
        Me.btnExit.Text = "ออก"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'frmConfigReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(477, 433)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.chkIsVisible)
        Me.Controls.Add(Me.cboProcessId)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.txtReportPath)
        Me.Controls.Add(Me.txtViewName)
        Me.Controls.Add(Me.txtDataTableName)
        Me.Controls.Add(Me.txtDataSetName)
        Me.Controls.Add(Me.txtSeq)
        Me.Controls.Add(Me.txtReportGroup)
        Me.Controls.Add(Me.txtReportName)
        Me.Controls.Add(Me.lblProcessId)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.lblReportPath)
        Me.Controls.Add(Me.lblViewName)
        Me.Controls.Add(Me.lblDataTableName)
        Me.Controls.Add(Me.lblDataSetName)
        Me.Controls.Add(Me.lblSeq)
        Me.Controls.Add(Me.lblReportGroup)
        Me.Controls.Add(Me.lblReportName)
        Me.Name = "frmConfigReport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Config Report"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblReportName As System.Windows.Forms.Label
    Friend WithEvents lblReportGroup As System.Windows.Forms.Label
    Friend WithEvents lblSeq As System.Windows.Forms.Label
    Friend WithEvents lblDataSetName As System.Windows.Forms.Label
    Friend WithEvents lblDataTableName As System.Windows.Forms.Label
    Friend WithEvents lblViewName As System.Windows.Forms.Label
    Friend WithEvents lblReportPath As System.Windows.Forms.Label
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents lblProcessId As System.Windows.Forms.Label
    Friend WithEvents txtReportName As System.Windows.Forms.TextBox
    Friend WithEvents txtReportGroup As System.Windows.Forms.TextBox
    Friend WithEvents txtSeq As System.Windows.Forms.TextBox
    Friend WithEvents txtDataSetName As System.Windows.Forms.TextBox
    Friend WithEvents txtDataTableName As System.Windows.Forms.TextBox
    Friend WithEvents txtViewName As System.Windows.Forms.TextBox
    Friend WithEvents txtReportPath As System.Windows.Forms.TextBox
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents cboProcessId As System.Windows.Forms.ComboBox
    Friend WithEvents chkIsVisible As System.Windows.Forms.CheckBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
End Class
