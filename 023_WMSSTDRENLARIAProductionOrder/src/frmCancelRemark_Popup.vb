''' <summary>
''' Asks why pallet tags are cancelled (frmPallet_Slip_Main's cancel). ResultCancelRemark is True only
''' when the user confirmed with a remark, which cancel_Remark then holds.
''' </summary>
Public Class frmCancelRemark_Popup
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtRemark As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button

    ''' <summary>
    ''' Stays False when the dialog closes by btnExit or the close box, so callers read it after
    ''' ShowDialog to tell a confirmed cancel from an abandoned one.
    ''' </summary>
    Public Property ResultCancelRemark As Boolean = False
    Public Property cancel_Remark As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.txtRemark = New TextBox With {.Name = "txtRemark", .Location = New Point(12, 12), .Size = New Size(360, 60), .Multiline = True}
        Me.btnOK = New Button With {.Name = "btnOK", .Text = "บันทึก", .Location = New Point(206, 82), .Size = New Size(80, 28)}
        Me.btnExit = New Button With {.Name = "btnExit", .Text = "ออก", .Location = New Point(292, 82), .Size = New Size(80, 28)}
        Me.Controls.AddRange(New Control() {txtRemark, btnOK, btnExit})
        Me.ClientSize = New Size(384, 122)
        Me.Name = "frmCancelRemark_Popup"
        Me.Text = "สาเหตุการยกเลิก"
        Me.StartPosition = FormStartPosition.CenterParent
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' A remark of only spaces counts as empty, and the dialog stays open.
        If txtRemark.Text.Trim = "" Then
            W_MSG_Information("กรุณากรอกสาเหตุการยกเลิกรายการ")
            txtRemark.Focus()
            Exit Sub
        End If
        cancel_Remark = txtRemark.Text.Trim
        ResultCancelRemark = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Leaves both properties unchanged.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

End Class
