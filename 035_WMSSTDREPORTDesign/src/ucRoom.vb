''' <summary>
''' Report filter on one warehouse room (frmMainReport control type UCROOM, parameter PST_ROOM_INDEX).
''' </summary>
Public Class ucRoom
    Inherits System.Windows.Forms.UserControl

    Public WithEvents lblRoom As New Label
    Public WithEvents chkRoom As New CheckBox
    Public WithEvents cbRoom As New ComboBox

    Public Sub New()
        lblRoom.Text = "ห้อง"
        lblRoom.SetBounds(3, 6, 120, 15)
        chkRoom.SetBounds(125, 4, 18, 18)
        cbRoom.SetBounds(145, 3, 250, 21)
        cbRoom.DropDownStyle = ComboBoxStyle.DropDownList
        ' Starts disabled, and only chkRoom switches it, so the room choice is off until the box
        ' is ticked.
        cbRoom.Enabled = False
        Me.Controls.AddRange(New Control() {lblRoom, chkRoom, cbRoom})
        Me.Size = New Size(712, 27)
    End Sub

    Private Sub ucRoom_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Created outside the Try, so the handler below does not catch a failure in this
        ' constructor.
        Dim _ms_Room As New WMS_STD_Master_Datalayer.ms_Room(WMS_STD_Master_Datalayer.ms_Room.enuOperation_Type.Dropdown)
        Try
            If Me.DesignMode Then Exit Sub
            _ms_Room.SearchData_Click("", "")
            ' Both members are set before DataSource, so the combo shows Description and gives
            ' Room_Index as SelectedValue from the moment it binds.
            cbRoom.DisplayMember = "Description"
            cbRoom.ValueMember = "Room_Index"
            cbRoom.DataSource = _ms_Room.DataTable
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub chkRoom_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRoom.CheckedChanged
        cbRoom.Enabled = chkRoom.Checked
    End Sub
End Class
