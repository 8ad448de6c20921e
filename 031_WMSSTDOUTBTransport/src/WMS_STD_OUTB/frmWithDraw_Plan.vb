' Dialog that lists sales orders whose Status is not -1, filtered by a prefix of the order number,
' and lets the user tick rows. Load and Search both run LoadPlan, which rebinds the grid to a
' fresh result. OK copies the ticked rows into DataTable; Exit clears it. The caller reads
' DataTable after the form closes, and it is Nothing when Exit was used or nothing was ticked.
Imports WMS_STD_Master

Namespace Global.WMS_STD_OUTB

    ''' <summary>
    ''' Picks the plan documents (sales orders not cancelled) that a transport order is filled from.
    ''' DataTable holds the ticked rows (Document_Index, Document_No) after OK, Nothing after Exit.
    ''' </summary>
    Public Class frmWithDraw_Plan
        Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' Set only by OK when at least one row is ticked.
        ''' </summary>
        Private _DataTable As DataTable = Nothing
        Public ReadOnly Property DataTable() As DataTable
            Get
                Return _DataTable
            End Get
        End Property

        Friend WithEvents txtDocument_No As System.Windows.Forms.TextBox
        Friend WithEvents btnSearch As System.Windows.Forms.Button
        Friend WithEvents grdPlan As System.Windows.Forms.DataGridView
        Friend WithEvents btnOK As System.Windows.Forms.Button
        Friend WithEvents btnExit As System.Windows.Forms.Button

        Public Sub New()
            InitializeComponent()
        End Sub

        Private Sub InitializeComponent()
            Me.txtDocument_No = New TextBox With {.Name = "txtDocument_No", .Location = New Point(12, 12), .Width = 200}
            Me.btnSearch = New Button With {.Name = "btnSearch", .Text = "Search", .Location = New Point(218, 10), .Size = New Size(80, 24)}
            Me.grdPlan = New DataGridView With {.Name = "grdPlan", .Location = New Point(12, 42), .Size = New Size(560, 270), .AllowUserToAddRows = False,
                .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Bottom}
            Me.btnOK = New Button With {.Name = "btnOK", .Text = "OK", .Location = New Point(406, 322), .Size = New Size(80, 28), .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right}
            Me.btnExit = New Button With {.Name = "btnExit", .Text = "Exit", .Location = New Point(492, 322), .Size = New Size(80, 28), .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right}
            Me.Controls.AddRange(New Control() {txtDocument_No, btnSearch, grdPlan, btnOK, btnExit})
            Me.Name = "frmWithDraw_Plan"
            Me.Text = "Plan documents"
            Me.ClientSize = New Size(584, 360)
            Me.StartPosition = FormStartPosition.CenterParent
        End Sub

        Private Sub frmWithDraw_Plan_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
            Try
                LoadPlan()
            Catch ex As Exception
                W_Language.W_MSG_Error(ex.Message)
            End Try
        End Sub

        Private Sub LoadPlan()
            Dim oDB As New WMS_SM_Formula.DBType_SQLServer
            oDB.SQLServerCommand.Parameters.Clear()
            ' The trimmed text plus "%" gives a prefix match. For example, "SO01" becomes "SO01%",
            ' which matches SO0105 but not XSO01. An empty box gives "%", which matches every
            ' order.
            oDB.SQLServerCommand.Parameters.Add("@Document_No", SqlDbType.VarChar, 50).Value = txtDocument_No.Text.Trim & "%"
            ' CONVERT(bit, 0) yields a Boolean column, which the grid shows as an unticked
            ' checkbox on every row.
            oDB.SetSQLString = " SELECT CONVERT(bit, 0) AS chkSelect, SalesOrder_Index AS Document_Index, SalesOrder_No AS Document_No, SalesOrder_Date AS Document_Date " &
                               " FROM tb_SalesOrder WHERE Status <> -1 AND SalesOrder_No LIKE @Document_No ORDER BY SalesOrder_No "
            oDB.EXEC_DataAdapter()
            grdPlan.DataSource = oDB.GetDataTable
            ' Every column except chkSelect is read-only, so the tick is the only thing the user
            ' can change.
            For Each col As DataGridViewColumn In grdPlan.Columns
                col.ReadOnly = col.Name <> "chkSelect"
            Next
            grdPlan.Columns("Document_Index").Visible = False
        End Sub

        Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
            Try
                LoadPlan()
            Catch ex As Exception
                W_Language.W_MSG_Error(ex.Message)
            End Try
        End Sub

        Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
            ' EndEdit commits a checkbox still in edit mode, so the Select below sees the last
            ' tick.
            grdPlan.EndEdit()
            Dim dt As DataTable = CType(grdPlan.DataSource, DataTable)
            If dt IsNot Nothing Then
                ' CopyToDataTable throws on an empty array, which is why the length is checked
                ' first. The copy keeps all four columns, including chkSelect and Document_Date.
                Dim rows() As DataRow = dt.Select("chkSelect = True")
                If rows.Length > 0 Then _DataTable = rows.CopyToDataTable()
            End If
            Me.Close()
        End Sub

        Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
            _DataTable = Nothing
            Me.Close()
        End Sub

    End Class

End Namespace
