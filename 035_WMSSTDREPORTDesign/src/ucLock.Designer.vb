<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucLock
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.lblTo5 = New System.Windows.Forms.Label
        Me.lblrow = New System.Windows.Forms.Label
        Me.txtToRow = New System.Windows.Forms.TextBox
        Me.txtFromRow = New System.Windows.Forms.TextBox
        Me.chkLock = New System.Windows.Forms.CheckBox
        Me.cbLock = New System.Windows.Forms.ComboBox
        Me.lblLock = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblTo5
        '
        Me.lblTo5.AutoSize = True
        Me.lblTo5.Location = New System.Drawing.Point(403, 9)
        Me.lblTo5.Name = "lblTo5"
        Me.lblTo5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTo5.Size = New System.Drawing.Size(10, 13)
        Me.lblTo5.TabIndex = 46
        Me.lblTo5.Text = "-"
        '
        'lblrow
        '
        Me.lblrow.AutoSize = True
        Me.lblrow.Location = New System.Drawing.Point(308, 7)
        Me.lblrow.Name = "lblrow"
        Me.lblrow.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblrow.Size = New System.Drawing.Size(28, 13)
        Me.lblrow.TabIndex = 47
        Me.lblrow.Text = "แถว"
        '
        'txtToRow
        '
        Me.txtToRow.Location = New System.Drawing.Point(419, 4)
        Me.txtToRow.Name = "txtToRow"
        Me.txtToRow.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtToRow.Size = New System.Drawing.Size(47, 20)
        Me.txtToRow.TabIndex = 43
        '
        'txtFromRow
        '
        Me.txtFromRow.Location = New System.Drawing.Point(348, 4)
        Me.txtFromRow.Name = "txtFromRow"
        Me.txtFromRow.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtFromRow.Size = New System.Drawing.Size(51, 20)
        Me.txtFromRow.TabIndex = 42
        '
        'chkLock
        '
        Me.chkLock.AutoSize = True
        Me.chkLock.Location = New System.Drawing.Point(4, 6)
        Me.chkLock.Name = "chkLock"
        Me.chkLock.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkLock.Size = New System.Drawing.Size(15, 14)
        Me.chkLock.TabIndex = 45
        Me.chkLock.UseVisualStyleBackColor = True
        '
        'cbLock
        '
        Me.cbLock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLock.FormattingEnabled = True
        Me.cbLock.Location = New System.Drawing.Point(152, 3)
        Me.cbLock.Name = "cbLock"
        Me.cbLock.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cbLock.Size = New System.Drawing.Size(152, 21)
        Me.cbLock.TabIndex = 44
        '
        'lblLock
        '
        Me.lblLock.AutoSize = True
        Me.lblLock.Location = New System.Drawing.Point(23, 7)
        Me.lblLock.Name = "lblLock"
        Me.lblLock.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblLock.Size = New System.Drawing.Size(31, 13)
        Me.lblLock.TabIndex = 48
        Me.lblLock.Text = "Lock"
        '
        'ucLock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblLock)
        Me.Controls.Add(Me.lblTo5)
        Me.Controls.Add(Me.lblrow)
        Me.Controls.Add(Me.txtToRow)
        Me.Controls.Add(Me.txtFromRow)
        Me.Controls.Add(Me.chkLock)
        Me.Controls.Add(Me.cbLock)
        Me.Name = "ucLock"
        Me.Size = New System.Drawing.Size(697, 27)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents lblTo5 As System.Windows.Forms.Label
    Public WithEvents lblrow As System.Windows.Forms.Label
    Public WithEvents txtToRow As System.Windows.Forms.TextBox
    Public WithEvents txtFromRow As System.Windows.Forms.TextBox
    Public WithEvents chkLock As System.Windows.Forms.CheckBox
    Public WithEvents cbLock As System.Windows.Forms.ComboBox
    Public WithEvents lblLock As System.Windows.Forms.Label

End Class
