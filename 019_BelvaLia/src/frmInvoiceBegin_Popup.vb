' Shows a picker of documents for one chosen process (order, withdraw, transfer or packing) that
' have the required status and no tb_Invoiceitem row for that process, optionally narrowed by
' customer and by document-number prefix. On load the process combo is bound first, and a search
' runs straight away when Customer_Index was set beforehand. Loaddata builds a condition fragment
' for the data layer's view query, and LoadgrdProcess copies that view's own column names into the
' grid's shared columns. On select, each ticked document index goes through
' MemoTransaction.AutoCreateMEMO for the process the grid was loaded for. The merged results are
' left in the DataTable property and the form closes, so the caller reads them after the form is
' gone.
Imports WMS_STD_Master
Imports WMS_STD_Formula
Imports BelvaLia_Datalayer
Public Class frmInvoiceBegin_Popup

    ''' <summary>
    ''' Result handed back to the caller. It is replaced only by a successful select, so closing
    ''' with Exit or Escape leaves whatever it held before, which is Nothing unless the caller set
    ''' it.
    ''' </summary>
    Private _DataTable As DataTable
    ' Process_Id the grid rows were last loaded for.
    Private _Loaded_Process As String = ""
    Public Property DataTable() As DataTable
        Get
            Return _DataTable
        End Get
        Set(ByVal value As DataTable)
            _DataTable = value
        End Set
    End Property
    Private _Customer_Index As String = ""
    ''' <summary>
    ''' Must be set before the form loads to trigger the automatic search. An empty value means no
    ''' customer condition is added. Quotes are doubled before use, so ab'c becomes 'ab''c' in the
    ''' query text.
    ''' </summary>
    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal value As String)
            _Customer_Index = value
        End Set
    End Property
    ''' <summary>
    ''' Leaves DataTable untouched, so the caller sees no new rows.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The combo must be bound before searching, because Loaddata reads cboProcess.SelectedValue to
    ''' choose the view.
    ''' </summary>
    Private Sub frmInvoice_Popup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            getCboProcess()
            If _Customer_Index <> "" Then btnSerch_Process_Click(sender, e)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub frmInvoice_Popup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape behaves like Exit and returns nothing new.
            If (e.KeyCode = Keys.Escape) Then
                Me.Close()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Binds Process_Name for display and Process_Id as the value. Loaddata compares that value, as
    ''' a string, against "1", "2", "5" and "7". Errors are rethrown so the Load handler shows them.
    ''' </summary>
    Private Sub getCboProcess()

        Dim objPopupDatalayer As New ml_Datalayer_Popup()
        Dim dt As New DataTable
        Try
            objPopupDatalayer.getCboProcess()
            dt = objPopupDatalayer.DataTable
            With cboProcess
                .DisplayMember = "Process_Name"
                .ValueMember = "Process_Id"
                .DataSource = dt
            End With
        Catch ex As Exception
            Throw ex
        Finally
            objPopupDatalayer = Nothing
            dt = Nothing
        End Try
    End Sub
    Private Sub btnSerch_Process_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSerch_Process.Click
        Try
            Loaddata()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the grid for the selected process. Clearing the rows first matters because
    ''' LoadgrdProcess writes row i of the table into grid row i, which only lines up when the grid
    ''' starts empty.
    ''' </summary>
    Private Sub Loaddata()
        Dim objPopupDatalayer As New ml_Datalayer_Popup()
        Dim dt As New DataTable
        Dim strVariable As String = ""
        Try
            grdPopupProcess.Rows.Clear()
            grdPopupProcess.Refresh()
            ' Recorded before querying so a later select treats the ticked rows as documents of
            ' this process. If nothing is selected, SelectedValue is Nothing and ToString throws,
            ' which the caller shows as a message.
            _Loaded_Process = cboProcess.SelectedValue.ToString
            Select Case _Loaded_Process
                Case "1"
                    If _Customer_Index <> "" Then
                        ' Every fragment piece begins with " And ", so the pieces can be appended
                        ' in any order.
                        strVariable += " And Customer_Index = '" & _Customer_Index.Replace("'", "''") & "'"
                    End If
                    strVariable += " And Status = '2' "
                    If txtDocumentNo.Text.Trim <> "" Then
                        ' A prefix match: typing AB gives Order_No LIKE 'AB%'. The emptiness test
                        ' trims the text, but the untrimmed text is what goes into the pattern.
                        strVariable += " And Order_No LIKE '" & txtDocumentNo.Text.Replace("'", "''") & "%' "
                    End If
                    ' Hides orders that already appear in tb_Invoiceitem under Process_Id 1, so a
                    ' document disappears from this list once it has been invoiced for that
                    ' process.
                    strVariable += " And Order_Index not in (select DocumentPlan_Index from tb_Invoiceitem where Process_Id = '1')"
                    objPopupDatalayer.getVIEW(strVariable, "VIEW_OrderHeder")
                    LoadgrdProcess(objPopupDatalayer.DataTable, "Order")
                Case "2"
                    If _Customer_Index <> "" Then
                        strVariable += " And Customer_Index = '" & _Customer_Index.Replace("'", "''") & "'"
                    End If
                    If txtDocumentNo.Text.Trim <> "" Then
                        strVariable += " And Withdraw_No LIKE '" & txtDocumentNo.Text.Replace("'", "''") & "%' "
                    End If
                    ' Same exclusion as for orders, keyed on Withdraw_Index and Process_Id 2.
                    strVariable += " And Withdraw_Index not in (select DocumentPlan_Index from tb_Invoiceitem where Process_Id = '2')"
                    strVariable += " And Status = '2' "
                    objPopupDatalayer.getVIEW(strVariable, "VIEW_WithDrawView")
                    LoadgrdProcess(objPopupDatalayer.DataTable, "WithDraw")
                Case "5"
                    If _Customer_Index <> "" Then
                        strVariable += " And Customer_Index = '" & _Customer_Index.Replace("'", "''") & "'"
                    End If
                    If txtDocumentNo.Text.Trim <> "" Then
                        strVariable += " And TransferStatus_No LIKE '" & txtDocumentNo.Text.Replace("'", "''") & "%' "
                    End If
                    ' Transfers are matched on TransferStatus_Index with Process_Id 5.
                    strVariable += " And TransferStatus_Index not in (select DocumentPlan_Index from tb_Invoiceitem where Process_Id = '5')"
                    strVariable += " And Status = '2' "
                    objPopupDatalayer.getVIEW(strVariable, "VIEW_Transfer_Header")
                    LoadgrdProcess(objPopupDatalayer.DataTable, "Transfer")
                Case "7"
                    If _Customer_Index <> "" Then
                        strVariable += " And Customer_Index = '" & _Customer_Index.Replace("'", "''") & "'"
                    End If
                    If txtDocumentNo.Text.Trim <> "" Then
                        strVariable += " And Packing_No LIKE '" & txtDocumentNo.Text.Replace("'", "''") & "%' "
                    End If
                    strVariable += " And Packing_Index not in (select DocumentPlan_Index from tb_Invoiceitem where Process_Id = '7')"
                    ' Packing documents are listed at status 3, while the other three processes
                    ' use status 2.
                    strVariable += " And Status = '3' "
                    objPopupDatalayer.getVIEW(strVariable, "VIEW_Packing_Header")
                    LoadgrdProcess(objPopupDatalayer.DataTable, "Packing")
                ' Any other process value adds no rows, so the grid stays empty.
                Case Else


            End Select

        Catch ex As Exception
            Throw ex
        Finally
            objPopupDatalayer = Nothing
            dt = Nothing
            strVariable = ""
        End Try
    End Sub
    ''' <summary>
    ''' Collects the Col_Document_Index of every ticked row, then creates memo data for each one.
    ''' </summary>
    Private Sub btnselect_Process_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnselect_Process.Click
        Dim liat_Temp As New List(Of String)
        Dim tb_Temp As New DataTable
        Try
            Dim i As Integer
            For i = 0 To grdPopupProcess.Rows.Count - 1
                If grdPopupProcess.Rows(i).Cells("Col_chkSelect").Value = True Then
                    liat_Temp.Add(grdPopupProcess.Rows(i).Cells("Col_Document_Index").Value.ToString())
                End If
            Next
            ' With nothing ticked, or an empty first index, the form stays open and DataTable is
            ' not replaced.
            If liat_Temp.Count = 0 OrElse liat_Temp(0).ToString() = "" Then Exit Sub
            Dim C As New config_CustomSetting
            Dim ii As Integer
            Dim ii_Order As Integer
            ' The process the grid was loaded for is used here, so the ticked indices are passed
            ' as documents of that process even if the combo has changed since.
            Select Case _Loaded_Process
                Case "1"
                    For ii_Order = 0 To liat_Temp.Count - 1
                        ' A fresh MemoTransaction is created per document, and its DataTable is
                        ' merged into tb_Temp. By default, Merge adds any columns tb_Temp lacks,
                        ' so the empty tb_Temp takes its schema from the first result.
                        Dim objMemoTransaction As New MemoTransaction(MemoTransaction.enuOperation_Type.Create)
                        objMemoTransaction.AutoCreateMEMO(MemoTransaction.enuOperation_MemoProcess.Accept, liat_Temp(ii_Order).ToString, MemoTransaction.enuOperation_Process.Order, "")
                        tb_Temp.Merge(objMemoTransaction.DataTable)
                    Next
                Case "2"
                    For ii = 0 To liat_Temp.Count - 1

                        Dim objMemoTransaction As New MemoTransaction(MemoTransaction.enuOperation_Type.Create)
                        objMemoTransaction.AutoCreateMEMO(MemoTransaction.enuOperation_MemoProcess.Accept, liat_Temp(ii).ToString, MemoTransaction.enuOperation_Process.WithDraw, "")
                        tb_Temp.Merge(objMemoTransaction.DataTable)
                    Next
                Case "5"
                    For ii = 0 To liat_Temp.Count - 1

                        Dim objMemoTransaction As New MemoTransaction(MemoTransaction.enuOperation_Type.Create)
                        objMemoTransaction.AutoCreateMEMO(MemoTransaction.enuOperation_MemoProcess.Accept, liat_Temp(ii).ToString, MemoTransaction.enuOperation_Process.Transfer, "")
                        tb_Temp.Merge(objMemoTransaction.DataTable)
                    Next
                Case "7"
                    For ii = 0 To liat_Temp.Count - 1

                        Dim objMemoTransaction As New MemoTransaction(MemoTransaction.enuOperation_Type.Create)
                        objMemoTransaction.AutoCreateMEMO(MemoTransaction.enuOperation_MemoProcess.Accept, liat_Temp(ii).ToString, MemoTransaction.enuOperation_Process.Packing, "")
                        tb_Temp.Merge(objMemoTransaction.DataTable)
                    Next
                Case Else

            End Select
            ' Set before closing so the caller can read it once the form is gone. An unmatched
            ' process still replaces it, with an empty table.
            _DataTable = tb_Temp
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sets or clears the tick on every row currently in the grid. Rows loaded later keep the
    ''' chkSelect value that came from their view.
    ''' </summary>
    Private Sub chkall_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkall.CheckedChanged
        Try
            Dim i As Integer
            If chkall.Checked = True Then

                For i = 0 To grdPopupProcess.Rows.Count - 1
                    grdPopupProcess.Rows(i).Cells("Col_chkSelect").Value = True
                Next
            Else
                For i = 0 To grdPopupProcess.Rows.Count - 1
                    grdPopupProcess.Rows(i).Cells("Col_chkSelect").Value = False
                Next
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Copies a view's rows into the grid. strCase picks which view columns feed the shared
    ''' Document and Customer columns. Rows.Add appends, so this must run on an empty grid, as
    ''' Loaddata ensures. Otherwise the indexed writes would overwrite earlier rows. A chkSelect
    ''' that CBool cannot convert, such as DBNull, throws and stops loading at that row, with a
    ''' message.
    ''' </summary>
    Public Sub LoadgrdProcess(ByVal dtGrd As DataTable, ByVal strCase As String)
        Try
            Select Case strCase
                Case "Order"
                    For i As Integer = 0 To dtGrd.Rows.Count - 1
                        With grdPopupProcess
                            .Rows.Add()
                            .Rows(i).Cells("Col_chkSelect").Value = CBool(dtGrd.Rows(i).Item("chkSelect"))
                            .Rows(i).Cells("Col_Document_No").Value = dtGrd.Rows(i).Item("Order_No").ToString()
                            ' Col_Document_Index is the value btnselect_Process_Click passes to
                            ' AutoCreateMEMO, so it must hold the key column of the matching view.
                            .Rows(i).Cells("Col_Document_Index").Value = dtGrd.Rows(i).Item("Order_Index").ToString()
                            .Rows(i).Cells("Col_Document_Status").Value = dtGrd.Rows(i).Item("Status").ToString()
                            .Rows(i).Cells("Col_Document_Date").Value = dtGrd.Rows(i).Item("Order_Date").ToString()
                            .Rows(i).Cells("Col_Customer_Name").Value = dtGrd.Rows(i).Item("Customer_Name").ToString()
                            .Rows(i).Cells("Col_DocumentType_Index").Value = dtGrd.Rows(i).Item("DocumentType_Index").ToString()
                            .Rows(i).Cells("Col_Customer_Index").Value = dtGrd.Rows(i).Item("Customer_Index").ToString()

                        End With
                    Next
                Case "WithDraw"
                    For i As Integer = 0 To dtGrd.Rows.Count - 1
                        With grdPopupProcess
                            .Rows.Add()
                            .Rows(i).Cells("Col_chkSelect").Value = CBool(dtGrd.Rows(i).Item("chkSelect"))
                            .Rows(i).Cells("Col_Document_No").Value = dtGrd.Rows(i).Item("Withdraw_No").ToString()
                            ' The withdraw view supplies Withdraw_No, Withdraw_Index and
                            ' Withdraw_Date in place of the order columns.
                            .Rows(i).Cells("Col_Document_Index").Value = dtGrd.Rows(i).Item("Withdraw_Index").ToString()
                            .Rows(i).Cells("Col_Document_Status").Value = dtGrd.Rows(i).Item("Status").ToString()
                            .Rows(i).Cells("Col_Document_Date").Value = dtGrd.Rows(i).Item("Withdraw_Date").ToString()
                            .Rows(i).Cells("Col_Customer_Name").Value = dtGrd.Rows(i).Item("Customer_Name").ToString()
                            .Rows(i).Cells("Col_DocumentType_Index").Value = dtGrd.Rows(i).Item("DocumentType_Index").ToString()
                            .Rows(i).Cells("Col_Customer_Index").Value = dtGrd.Rows(i).Item("Customer_Index").ToString()
                        End With
                    Next
                Case "Transfer"
                    For i As Integer = 0 To dtGrd.Rows.Count - 1
                        With grdPopupProcess
                            .Rows.Add()
                            .Rows(i).Cells("Col_chkSelect").Value = CBool(dtGrd.Rows(i).Item("chkSelect"))
                            .Rows(i).Cells("Col_Document_No").Value = dtGrd.Rows(i).Item("TransferStatus_No").ToString()
                            ' Transfer rows use the TransferStatus_ columns for number, index and
                            ' date.
                            .Rows(i).Cells("Col_Document_Index").Value = dtGrd.Rows(i).Item("TransferStatus_Index").ToString()
                            .Rows(i).Cells("Col_Document_Status").Value = dtGrd.Rows(i).Item("Status").ToString()
                            .Rows(i).Cells("Col_Document_Date").Value = dtGrd.Rows(i).Item("TransferStatus_Date").ToString()
                            .Rows(i).Cells("Col_Customer_Name").Value = dtGrd.Rows(i).Item("Customer_Name").ToString()
                            .Rows(i).Cells("Col_DocumentType_Index").Value = dtGrd.Rows(i).Item("DocumentType_Index").ToString()
                            .Rows(i).Cells("Col_Customer_Index").Value = dtGrd.Rows(i).Item("Customer_Index").ToString()

                        End With
                    Next
                Case "Packing"
                    For i As Integer = 0 To dtGrd.Rows.Count - 1
                        With grdPopupProcess
                            .Rows.Add()
                            .Rows(i).Cells("Col_chkSelect").Value = CBool(dtGrd.Rows(i).Item("chkSelect"))
                            .Rows(i).Cells("Col_Document_No").Value = dtGrd.Rows(i).Item("Packing_No").ToString()
                            ' Packing rows use the Packing_ columns. The date column is looked up
                            ' as Packing_date.
                            .Rows(i).Cells("Col_Document_Index").Value = dtGrd.Rows(i).Item("Packing_Index").ToString()
                            .Rows(i).Cells("Col_Document_Status").Value = dtGrd.Rows(i).Item("Status").ToString()
                            .Rows(i).Cells("Col_Document_Date").Value = dtGrd.Rows(i).Item("Packing_date").ToString()
                            .Rows(i).Cells("Col_Customer_Name").Value = dtGrd.Rows(i).Item("Customer_Name").ToString()
                            .Rows(i).Cells("Col_DocumentType_Index").Value = dtGrd.Rows(i).Item("DocumentType_Index").ToString()
                            .Rows(i).Cells("Col_Customer_Index").Value = dtGrd.Rows(i).Item("Customer_Index").ToString()
                        End With
                    Next
                ' An unknown strCase adds nothing, and the grid is only refreshed.
                Case Else

            End Select
            grdPopupProcess.Refresh()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
