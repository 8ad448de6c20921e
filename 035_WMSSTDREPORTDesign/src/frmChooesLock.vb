' Shows the rows of a caller-supplied lock table in a grid with a check column, lets the user tick
' all rows or none at once, and closes on either button. The caller must assign DtLock before the
' form loads, because Load reads it directly.
Imports WMS_STD_Master.ClsTextFilter.FilterIC
Public Class frmChooesLock

    Private _DtLock As DataTable

    Public Property DtLock() As DataTable
        Get
            Return _DtLock
        End Get
        Set(ByVal value As DataTable)
            _DtLock = value
        End Set
    End Property

    Private Sub frmChooesLock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dgvChooesLock.AutoGenerateColumns = False
        ' The grid is bound only when the table has rows, so an empty table leaves the grid
        ' unbound and blank.
        If _DtLock.Rows.Count > 0 Then
            dgvChooesLock.DataSource = _DtLock
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub chk_All_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_All.CheckedChanged
        If _DtLock.Rows.Count > 0 Then
            With Me.dgvChooesLock
                ' Walks the grid's rows, not the table's, setting each col_Check cell to the
                ' check-all box's new state.
                For index As Integer = 0 To .Rows.Count - 1
                    If chk_All.Checked = True Then
                        .Rows(index).Cells("col_Check").Value = True
                    Else
                        .Rows(index).Cells("col_Check").Value = False
                    End If
                Next
            End With
        End If
    End Sub
End Class
