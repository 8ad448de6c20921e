''' <summary>
''' IsCheck reads and writes rWeight's checked state, so True means the rWeight radio button is
''' selected.
''' </summary>
Public Class ucWeightVol
    Public Property IsCheck() As Boolean
        Get
            Return Me.rWeight.Checked
        End Get
        Set(ByVal value As Boolean)
            Me.rWeight.Checked = value
        End Set

    End Property

    Private Sub ucWeightVol_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
