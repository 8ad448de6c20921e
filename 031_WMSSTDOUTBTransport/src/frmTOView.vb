' Lists the sales orders of one process whose number starts with the typed text and whose date
' falls within the two pickers, and opens frmTOItem to create or edit them. SearchOrders builds
' the query from the filters, and LoadOrders binds its result to the grid. After each frmTOItem
' dialog closes, the list is read again so saved changes appear.
Imports WMS_STD_Master

''' <summary>
''' List of transport (delivery) orders: sales orders of process 25, searched by number and date.
''' New and Edit open frmTOItem; a double-click edits the row.
''' </summary>
Public Class frmTOView
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Matches the Process_Id of 25 that frmTOItem's save writes, so orders saved there are found
    ''' by this search.
    ''' </summary>
    Protected _Process_Id As Integer = 25

    Friend WithEvents txtSalesOrder_No As System.Windows.Forms.TextBox
    Friend WithEvents dtpBeginDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents grdTO As System.Windows.Forms.DataGridView
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.txtSalesOrder_No = New TextBox With {.Name = "txtSalesOrder_No", .Location = New Point(12, 12), .Width = 160}
        Me.dtpBeginDate = New DateTimePicker With {.Name = "dtpBeginDate", .Location = New Point(180, 12), .Width = 110, .Format = DateTimePickerFormat.Short, .Value = Today.AddMonths(-1)}
        Me.dtpEndDate = New DateTimePicker With {.Name = "dtpEndDate", .Location = New Point(296, 12), .Width = 110, .Format = DateTimePickerFormat.Short}
        Me.btnSearch = New Button With {.Name = "btnSearch", .Text = "Search", .Location = New Point(414, 10), .Size = New Size(80, 24)}
        Me.grdTO = New DataGridView With {.Name = "grdTO", .Location = New Point(12, 42), .Size = New Size(760, 370), .AllowUserToAddRows = False, .ReadOnly = True,
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Bottom}
        Me.btnNew = New Button With {.Name = "btnNew", .Text = "New", .Location = New Point(12, 422), .Size = New Size(80, 28), .Anchor = AnchorStyles.Bottom Or AnchorStyles.Left}
        Me.btnEdit = New Button With {.Name = "btnEdit", .Text = "Edit", .Location = New Point(98, 422), .Size = New Size(80, 28), .Anchor = AnchorStyles.Bottom Or AnchorStyles.Left}
        Me.btnExit = New Button With {.Name = "btnExit", .Text = "Exit", .Location = New Point(692, 422), .Size = New Size(80, 28), .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right}
        Me.Controls.AddRange(New Control() {txtSalesOrder_No, dtpBeginDate, dtpEndDate, btnSearch, grdTO, btnNew, btnEdit, btnExit})
        Me.Name = "frmTOView"
        Me.Text = "Delivery orders"
        Me.ClientSize = New Size(784, 460)
    End Sub

    ''' <summary>
    ''' The orders of this screen's process dated within the two pickers whose number starts with
    ''' the typed text, cancelled ones (status -1) left out.
    ''' </summary>
    Public Function SearchOrders() As DataTable
        Dim oDB As New WMS_SM_Formula.DBType_SQLServer
        With oDB.SQLServerCommand.Parameters
            .Clear()
            .Add("@Process_Id", SqlDbType.Int).Value = _Process_Id
            ' The appended % makes this a prefix match. Empty text gives just "%", which matches
            ' every number, and a typed % or _ still acts as a wildcard.
            .Add("@SalesOrder_No", SqlDbType.VarChar, 50).Value = txtSalesOrder_No.Text.Trim & "%"
            .Add("@BeginDate", SqlDbType.DateTime).Value = dtpBeginDate.Value.Date
            ' The query uses < on the day after the end date, so the whole end day is included: an
            ' end date of the 5th keeps orders up to midnight starting the 6th.
            .Add("@EndDate", SqlDbType.DateTime).Value = dtpEndDate.Value.Date.AddDays(1)
        End With
        oDB.SetSQLString = " SELECT SO.SalesOrder_Index, SO.SalesOrder_No, SO.SalesOrder_Date, SO.Expected_Delivery_Date, C.Customer_Name, SO.Status " &
                           " FROM tb_SalesOrder SO LEFT OUTER JOIN ms_Customer C ON C.Customer_Index = SO.Customer_Index " &
                           " WHERE SO.Process_Id = @Process_Id AND SO.Status <> -1 AND SO.SalesOrder_No LIKE @SalesOrder_No " &
                           " AND SO.SalesOrder_Date >= @BeginDate AND SO.SalesOrder_Date < @EndDate ORDER BY SO.SalesOrder_No "
        oDB.EXEC_DataAdapter()
        Return oDB.GetDataTable
    End Function

    Private Sub LoadOrders()
        grdTO.DataSource = SearchOrders()
        ' The index column only exists after DataSource binding creates it. It is hidden but kept
        ' so Edit can read it.
        grdTO.Columns("SalesOrder_Index").Visible = False
    End Sub

    Private Sub frmTOView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            LoadOrders()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            LoadOrders()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Try
            Dim frm As New frmTOItem
            frm.objStatus = frmTOItem.enuOperation_Type.Create
            frm.ShowDialog()
            LoadOrders()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click, grdTO.DoubleClick
        Try
            ' Double-click shares this handler, so hiding btnEdit also blocks editing by
            ' double-click.
            If grdTO.CurrentRow Is Nothing OrElse Not btnEdit.Visible Then Exit Sub
            Dim frm As New frmTOItem
            frm.objStatus = frmTOItem.enuOperation_Type.Modify
            frm.SalesOrder_Index = grdTO.CurrentRow.Cells("SalesOrder_Index").Value.ToString
            ' The row's status is passed on because frmTOItem's save writes it back into the
            ' order.
            frm.Status = CInt(grdTO.CurrentRow.Cells("Status").Value)
            frm.ShowDialog()
            LoadOrders()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

End Class
