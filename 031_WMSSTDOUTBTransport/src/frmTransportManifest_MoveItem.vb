' Lets the user pick one other manifest of the same kind and move every loaded item onto it. Load
' lists the manifests that share IsSubManifest, leaving out the current TransportManifest_Index.
' Move uses the grid's current row as the target and makes one update call per row of
' dtJobLoading. The caller must set all three public fields before the form loads.
Imports WMS_STD_OUTB_Transport_Datalayer
Imports WMS_STD_Master

''' <summary>
''' Moves the picked items (dtJobLoading) of one manifest onto another manifest that is still
''' open, chosen from the list of manifests of the same kind (IsSubManifest).
''' </summary>
Public Class frmTransportManifest_MoveItem
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by the caller before showing the form. Load reads IsSubManifest and
    ''' TransportManifest_Index, and Move reads every row of dtJobLoading.
    ''' </summary>
    Public dtJobLoading As DataTable
    Public IsSubManifest As Integer = 0
    Public TransportManifest_Index As String = ""

    Friend WithEvents grdManifest As System.Windows.Forms.DataGridView
    Friend WithEvents btnMove As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.grdManifest = New DataGridView With {.Name = "grdManifest", .Location = New Point(12, 12), .Size = New Size(560, 300), .ReadOnly = True,
            .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False,
            .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Bottom}
        Me.btnMove = New Button With {.Name = "btnMove", .Text = "Move", .Location = New Point(406, 322), .Size = New Size(80, 28), .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right}
        Me.btnExit = New Button With {.Name = "btnExit", .Text = "Exit", .Location = New Point(492, 322), .Size = New Size(80, 28), .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right}
        Me.Controls.AddRange(New Control() {grdManifest, btnMove, btnExit})
        Me.Name = "frmTransportManifest_MoveItem"
        Me.Text = "Move items to manifest"
        Me.ClientSize = New Size(584, 360)
        Me.StartPosition = FormStartPosition.CenterParent
    End Sub

    Private Sub frmTransportManifest_MoveItem_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim oTM As New tb_TransportManifest(tb_TransportManifest.enuOperation_Type.SEARCH)
            ' Single quotes in the index are doubled so it stays one literal. The filter starts
            ' with AND, like the other filters passed to the data layer.
            oTM.getgrdSearch_Data(" AND IsSubmanifest = " & IsSubManifest & " AND TransportManifest_Index <> '" & TransportManifest_Index.Replace("'", "''") & "'")
            grdManifest.DataSource = oTM.DataTable
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMove.Click
        Try
            If grdManifest.CurrentRow Is Nothing Then Exit Sub
            Dim drTarget As DataRowView = CType(grdManifest.CurrentRow.DataBoundItem, DataRowView)
            For Each dr As DataRow In dtJobLoading.Rows
                Dim oTM As New tb_TransportManifest(tb_TransportManifest.enuOperation_Type.UPDATE)
                ' Every item gets the same target index and status, so all items go to one
                ' manifest.
                oTM.TransportManifest_Index = drTarget("TransportManifest_Index").ToString
                oTM.Status = CInt(drTarget("Status_Id"))
                oTM.TransportManifestItem_Index = dr("TransportManifestItem_Index").ToString
                ' SalesOrderTrip_Index is copied only when the source table has that column.
                ' Otherwise the object's own value is left as it is.
                If dr.Table.Columns.Contains("SalesOrderTrip_Index") Then oTM.SalesOrderTrip_Index = dr("SalesOrderTrip_Index").ToString
                ' The first failed move shows message 2 and leaves without closing. Calls already
                ' made for earlier rows are not undone here.
                If Not oTM.Update_MoveItemTransportManifest(IsSubManifest) Then
                    W_Language.W_MSG_Information_ByIndex(2)
                    Exit Sub
                End If
            Next
            ' This is reached only when no call failed. An empty dtJobLoading comes straight here.
            W_Language.W_MSG_Information_ByIndex(1)
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

End Class
