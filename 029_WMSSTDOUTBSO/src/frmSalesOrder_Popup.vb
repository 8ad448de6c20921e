' Shows a searchable list of sales order headers and returns the chosen row to the caller. Load
' sets the language and grid, then runs getSOSearch, which the Search button and Enter key also
' use to rebuild the filter and rebind the grid. Select or double-click copies the current row's
' number, index and date into fields behind the read-only properties, then hides the form so they
' stay readable; Cancel closes it without setting them.
Imports WMS_STD_Master.W_Language
Imports WMS_STD_OUTB_SO_Datalayer.SOTransaction

Public Class frmSalesOrder_Popup

    ''' <summary>
    ''' Set only by Select or double-click on a non-empty grid; otherwise it keeps its previous
    ''' value, Nothing on a fresh form.
    ''' </summary>
    Private _SalesOrder_No As String
    Private _SalesOrder_Index As String
    Private _SalesOrder_Date As Date

    Public ReadOnly Property SalesOrder_No() As String
        Get
            Return _SalesOrder_No
        End Get
    End Property

    Public ReadOnly Property SalesOrder_Index() As String
        Get
            Return _SalesOrder_Index
        End Get
    End Property

    Public ReadOnly Property SalesOrder_Date() As Date
        Get
            Return _SalesOrder_Date
        End Get
    End Property


    Private Sub frmSalesOrder_Popup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'Switch Language
            Dim objLanguage As New WMS_STD_Master.W_Language(WMS_STD_Formula.W_Module.enmLanguage.LA_TH) 'Add Code Standard
            objLanguage.SwitchLanguage(Me, -10) 'Add Code Standard
            objLanguage.SW_Language_Column(Me, grdPopupList, -10)

            ' Only designer-defined columns appear, and their names are what the select handlers
            ' read cells by.
            grdPopupList.AutoGenerateColumns = False
            ' Index 0 makes the sales order number the default search field in getSOSearch.
            cboCondition.SelectedIndex = 0

            Call getSOSearch()

        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try


    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try

            getSOSearch()
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try


    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click

        ' With no rows the fields keep their old values, yet the form still hides.
        If grdPopupList.Rows.Count > 0 Then
            _SalesOrder_No = grdPopupList.CurrentRow.Cells("col_SalesOrder_No").Value
            _SalesOrder_Index = (grdPopupList.CurrentRow.Cells("col_SalesOrder_Index").Value).ToString
            _SalesOrder_Date = grdPopupList.CurrentRow.Cells("col_Date").Value
        End If
        Me.Hide()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            Me.Close()
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub grdPopupList_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdPopupList.CellDoubleClick
        Try
            If grdPopupList.Rows.Count > 0 Then
                _SalesOrder_No = grdPopupList.CurrentRow.Cells("col_SalesOrder_No").Value.ToString
                _SalesOrder_Index = grdPopupList.CurrentRow.Cells("col_SalesOrder_Index").Value.ToString
                _SalesOrder_Date = grdPopupList.CurrentRow.Cells("col_Date").Value
            End If
            Me.Hide()
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub getSOSearch()
        Dim objTrans As New WMS_STD_OUTB_SO_Datalayer.SOTransaction(SOTransaction.enuOperation_Type.Withdraw)
        Dim objTable As New DataTable
        Dim strCondition As String

        Try
            ' Every search is limited to Status = 3; a blank keyword adds no other filter.
            strCondition = " Where Status = 3 "
            If Trim(txtCondition.Text) <> "" Then
                ' Doubling single quotes keeps a keyword like O'Neil inside the SQL literal,
                ' giving Like '%O''Neil%'.
                Dim strKeyword As String = Replace(txtCondition.Text, "'", "''")
                ' Index 0 filters SalesOrder_No, 1 SupName and 2 Company_Name; any other index
                ' leaves only the status filter.
                Select Case cboCondition.SelectedIndex
                    Case 0
                        strCondition &= " AND  SalesOrder_No Like '%" & strKeyword & "%' "
                    Case 1
                        strCondition &= " AND SupName Like '%" & strKeyword & "%' "
                    Case 2
                        strCondition &= " AND Company_Name Like '%" & strKeyword & "%' "
                End Select
            End If

            objTrans.getSOHeader_Popup(strCondition)
            objTable = objTrans.DataTable

            grdPopupList.DataSource = objTable
        Catch ex As Exception
            ' The calling handler catches this and shows the message.
            Throw ex
        Finally
            objTable = Nothing
            objTrans = Nothing
        End Try
    End Sub


    Private Sub txtCondition_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCondition.KeyDown
        Try
            ' Enter runs the same search as the Search button.
            If e.KeyCode = Keys.Enter Then getSOSearch()
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
End Class
