' Loads advance ship notice alert rows into a grid when the form opens, and closes the form from
' the exit button. The load handler turns off column auto-generation, then fetches a table from
' the data layer and binds it to the grid.
Imports WMS_STD_Master
Public Class frmASN_Alert

    Private Sub ASN_Alert_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the grid's predefined columns are shown, not one per table column.
        grdASNAlert.AutoGenerateColumns = False

        getASNData()

    End Sub

    Private Sub getASNData()
        Dim ASnAlert As New WMS_STD_INB_ASN_Datalayer.tb_AdvanceShipNotice
        Dim dt As DataTable

        Try
            ASnAlert.GetASN_Alert("")
            dt = ASnAlert.GetDataTable
            With grdASNAlert
                .DataSource = dt
            End With
        Catch ex As Exception
            ' Any query or binding failure shows the message and leaves the grid unbound.
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmASN_Alert_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Close()
    End Sub
End Class
