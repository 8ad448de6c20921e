''' <summary>
''' Wraps one check box so that a report form can read or set its checked state through IsCheck.
''' </summary>
Public Class ucCheck

    Public Property IsCheck() As Boolean
        Get
            Return chkCheck.Checked
        End Get
        Set(ByVal value As Boolean)
            chkCheck.Checked = value
        End Set
    End Property

    Private Sub ucCheck_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
End Class
