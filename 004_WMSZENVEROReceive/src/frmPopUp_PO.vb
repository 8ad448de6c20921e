' Picks the purchase order a receive is planned from (bill, plan type 9): the open orders of
' VIEW_PO_PopUP, of the customer when one is given; Po_No / Po_Index hold the choice ("" when none).
Public Class frmPopUp_PO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by the caller before the form loads. Empty lists every order of VIEW_PO_PopUP; otherwise
    ''' the load adds an AND filter on this customer.
    ''' </summary>
    Public Property Customer_Index As String = ""
    Public Property Po_No As String = ""
    Public Property Po_Index As String = ""

    Friend WithEvents grdPo As New DataGridView
    Friend WithEvents btn_select As New Button

    Public Sub New()
        Me.Text = "Purchase Order"
        Me.ClientSize = New System.Drawing.Size(700, 400)
        grdPo.Dock = DockStyle.Fill
        grdPo.ReadOnly = True
        grdPo.AllowUserToAddRows = False
        grdPo.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        btn_select.Text = "Select"
        btn_select.Dock = DockStyle.Bottom
        Me.Controls.Add(grdPo)
        Me.Controls.Add(btn_select)
    End Sub

    Private Sub frmPopUp_PO_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim Po As New ml_Receive_PO
            Dim strWhere As String = ""
            ' Single quotes are doubled, so O'Neil becomes 'O''Neil' inside the literal. The
            ' clause starts with AND so that it can be appended to an existing condition.
            If Customer_Index <> "" Then strWhere = " AND Customer_Index = '" & Replace(Customer_Index, "'", "''") & "'"
            Po.getPopUp_POSearch(strWhere)
            grdPo.DataSource = Po.DataTable
        Catch ex As Exception
            ' On failure the message is shown and the grid stays empty.
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The button and a double-click on the grid run the same handler.
    ''' </summary>
    Private Sub btn_select_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_select.Click, grdPo.DoubleClick
        ' If the grid has no rows there is no current row, so nothing is chosen and the form stays
        ' open.
        If grdPo.CurrentRow Is Nothing Then Exit Sub
        ' The grid is bound to a DataTable, so each row's bound item is a DataRowView.
        Dim dr As DataRowView = CType(grdPo.CurrentRow.DataBoundItem, DataRowView)
        Po_No = dr("PurchaseOrder_No").ToString
        Po_Index = dr("PurchaseOrder_Index").ToString
        ' Closing returns control to the caller, which reads Po_No and Po_Index.
        Me.Close()
    End Sub

End Class
