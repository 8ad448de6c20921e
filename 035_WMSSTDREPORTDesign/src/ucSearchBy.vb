''' <summary>
''' Report filter "search by": the chosen condition (its list position), a key text and a date
''' (frmMainReport control type UCSEARCHBY, parameters PST_BYCONDITION, PST_BYOPERATION, PST_BYDATE).
''' </summary>
Public Class ucSearchBy
    Inherits System.Windows.Forms.UserControl

    Public WithEvents lblSearchBy As New Label
    Public WithEvents chbSearchBy As New CheckBox
    Public WithEvents cbSearchBy As New ComboBox
    Public WithEvents txtSearchKey As New TextBox
    Public WithEvents dtDateCondition As New DateTimePicker

    Public Sub New()
        lblSearchBy.Text = "ค้นหาตาม"
        lblSearchBy.SetBounds(3, 6, 120, 15)
        chbSearchBy.SetBounds(125, 4, 18, 18)
        cbSearchBy.SetBounds(145, 3, 180, 21)
        cbSearchBy.DropDownStyle = ComboBoxStyle.DropDownList
        txtSearchKey.SetBounds(330, 3, 180, 20)
        dtDateCondition.SetBounds(515, 3, 120, 20)
        ' Short format shows only the date part, with no time.
        dtDateCondition.Format = DateTimePickerFormat.Short
        Me.Controls.AddRange(New Control() {lblSearchBy, chbSearchBy, cbSearchBy, txtSearchKey, dtDateCondition})
        Me.Size = New Size(712, 27)
        ' Runs once here because the box starts unticked, so the condition list, key text and date
        ' all start disabled.
        SetEnabled()
    End Sub

    ''' <summary>
    ''' The three inputs always share the checkbox's state, and none of them can be enabled without
    ''' the others.
    ''' </summary>
    Private Sub SetEnabled()
        cbSearchBy.Enabled = chbSearchBy.Checked
        txtSearchKey.Enabled = chbSearchBy.Checked
        dtDateCondition.Enabled = chbSearchBy.Checked
    End Sub

    Private Sub chbSearchBy_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbSearchBy.CheckedChanged
        SetEnabled()
    End Sub
End Class
