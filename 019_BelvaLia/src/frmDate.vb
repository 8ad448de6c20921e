''' <summary>
''' Dialog that pre-fills start and end pickers with the current month's first and last day; callers
''' read boolConfrim after closing.
''' </summary>
Public Class frmDate
    Private _boolConfrim As Boolean = False
    Public ReadOnly Property boolConfrim() As Boolean
        Get
            Return _boolConfrim
        End Get
    End Property
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        _boolConfrim = True
        Me.OK.Enabled = False
        Me.Close()
    End Sub

    Private Sub frmDate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Application.CurrentCulture = New System.Globalization.CultureInfo("en-GB")
            ' Under en-GB, the string is read day-first, so "1/month/year" is the first of the
            ' month.
            dtStartDate.Value = CDate(1 & "/" & Now.Month & "/" & Now.Year)
            dtEndDate.Value = CDate(DateTime.DaysInMonth(DateTime.Now.Year, DateTime.Now.Month) & "/" & Now.Month & "/" & Now.Year)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
