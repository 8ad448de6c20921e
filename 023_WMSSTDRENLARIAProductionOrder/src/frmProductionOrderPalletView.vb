' Lets the user browse production orders in a grid, filter them by document number, SKU, reference
' numbers or a date range, and open a pallet slip dialog to add or edit one. On load the form
' translates its captions and grid columns, reads a configuration key once into Conf_PO_RalbeTec,
' and runs the first search. GetProductionOrder builds a SQL condition fragment from the chosen
' radio button, asks the data layer for at most the number of rows typed in txttopView, binds the
' result and updates the row-count label through SetnumRows. Search, edit and double-click all end
' in that same reload.
Imports WMS_STD_Formula
Imports WMS_STD_Master
Imports WMS_STD_RENLARIA_ProductionOrder_Datalayer
Imports WMS_STD_INB_Receive_Datalayer

Public Class frmProductionOrderPalletView
    ''' <summary>
    ''' Holds the raw config text read in Load; btn_Edit_Click turns it into a number with Val to
    ''' choose the edit path.
    ''' </summary>
    Dim Conf_PO_RalbeTec As String

    Private Sub btn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add.Click

        Try
            Dim frmAdd As New frmPallet_Slip_Main
            frmAdd.Icon = Me.Icon
            ' Add mode with an empty ProductionOrder_Index, so the dialog starts without an
            ' existing order.
            frmAdd.objStatus = frmPallet_Slip_Main.enuOperation_Type.ADDNEW
            frmAdd.ProductionOrder_Index = ""
            frmAdd.ShowDialog()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub frmProductionOrderPalletView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Dim Language As New W_Language(Language_module.Session)
            Language.SwitchLanguage(Me, -10)
            Language.SW_Language_Column(Me, grdProductionOrderTAG, -10)

            ' Columns come only from the designer, so table fields without a matching grid column
            ' are not shown.
            grdProductionOrderTAG.AutoGenerateColumns = False

            ' Read once per form instance, so a changed config value is seen only after the form
            ' is reopened.
            Conf_PO_RalbeTec = Config_ProductionOrder_RalbeTec()

            GetProductionOrder()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub GetProductionOrder()
        Try
            Dim objProductionOrder As New ProductionOrderTransaction_TAG(ProductionOrderTransaction_TAG.enuOperation_Type.Browse)
            Dim dt As New DataTable
            ' Each condition starts with AND, ready to follow an existing condition; an empty
            ' string means no filter.
            Dim Where_Str As String = ""
            Dim StartDate As String = ""
            Dim EndDate As String = ""

            If txtKeySearch.Text.Trim <> "" Then
                If rdbDO_No.Checked = True Then 'เลขที่เอกสาร

                    ' Single quotes are doubled so the text stays inside the SQL literal, e.g.
                    ' AB'C becomes LIKE '%AB''C%'. Unlike the SKU and reference branches, this one
                    ' does not trim the text.
                    Where_Str += " AND ProductionOrder_No LIKE '%" & txtKeySearch.Text.Replace("'", "''") & "%'"

                ElseIf rdbSKU.Checked = True Then 'สินค้า

                    Where_Str += " AND Sku_Id LIKE '%" & txtKeySearch.Text.Replace("'", "''").Trim & "%'"


                ElseIf rdbRef.Checked Then
                    Where_Str += " AND (Ref_No1 LIKE '%" & txtKeySearch.Text.Replace("'", "''").Trim & "%'" & " OR  Ref_No2 LIKE '%" & txtKeySearch.Text.Replace("'", "''").Trim & "%')"
                End If
            End If

            ' Selecting this radio clears and hides txtKeySearch, so in date mode the keyword
            ' branch above adds nothing and this condition is assigned rather than appended.
            If rdbDO_Date.Checked = True Then 'วันที่

                StartDate = Format(dtpDate.Value, "MM/dd/yyyy").ToString & " 00:00:00"
                ' The end bound is midnight after dateEnd and is compared with <, so the whole
                ' last day is included: an end day of the 5th gives < the 6th at 00:00:00. Both
                ' dates are written month first.
                EndDate = Format(dateEnd.Value.AddDays(1), "MM/dd/yyyy").ToString & " 00:00:00"

                Where_Str = " AND ((ProductionOrder_date >= '" & StartDate & "')" & _
                                         " AND (ProductionOrder_date < '" & EndDate & "'))"
            End If

            ' CInt throws on an empty or non-numeric row limit; the Catch shows the message and
            ' the grid keeps its old data.
            objProductionOrder.getProductionOrderView(Where_Str, CInt(txttopView.Text))
            dt = objProductionOrder.GetDataTable
            grdProductionOrderTAG.DataSource = dt
            ' Counts the rows now bound, so it must run after the DataSource assignment.
            SetnumRows()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the count between two localized message parts, or a different message when the grid is
    ''' empty.
    ''' </summary>
    Public Sub SetnumRows()
        Dim RowCount As Integer = 0
        RowCount = grdProductionOrderTAG.Rows.Count
        If RowCount > 0 Then
            lbCountRows.Text = W_Language.GetMessage_Data("400028") & " " & RowCount & " " & W_Language.GetMessage_Data("400030")
        Else
            lbCountRows.Text = W_Language.GetMessage_Data("400031")
        End If
    End Sub

    Private Sub btn_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Edit.Click
        Try
            Me.Cursor = Cursors.WaitCursor

            ' The cursor is reset here because this early exit skips the reset further down.
            If grdProductionOrderTAG.Rows.Count <= 0 Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' Val turns an empty or non-numeric config value into 0, so a failed config read takes
            ' Case 0.
            Select Case Val(Conf_PO_RalbeTec)
                Case 0
                    Dim frmEdit As New frmPallet_Slip_Main
                    frmEdit.objStatus = frmPallet_Slip_Main.enuOperation_Type.UPDATE
                    ' Passes the value in the highlighted row's colIndex cell to identify the
                    ' order to edit.
                    frmEdit.ProductionOrder_Index = grdProductionOrderTAG.CurrentRow.Cells("colIndex").Value.ToString
                    frmEdit.ShowDialog()

                Case 1


                Case Else
                    Dim frmEdit As New frmPallet_Slip_Main
                    frmEdit.objStatus = frmPallet_Slip_Main.enuOperation_Type.UPDATE
                    frmEdit.ProductionOrder_Index = grdProductionOrderTAG.CurrentRow.Cells("colIndex").Value.ToString
                    frmEdit.ShowDialog()
            End Select

            Me.Cursor = Cursors.Default

            ' Reloads with the current filters so changes saved in the dialog show in the grid.
            GetProductionOrder()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    Function Config_ProductionOrder_RalbeTec() As String
        Dim objConfig As New ProductionOrderTransaction_TAG(ProductionOrderTransaction_TAG.enuOperation_Type.Browse)

        Try
            ' Loads the key's value into the data layer object, which is then read back as a
            ' single scalar.
            objConfig.GetConfig_Key("USE_ProductionOrder_RalbeTec")
            Dim Str_Config As String = objConfig.GetScalarOutput
            Return Str_Config

        Catch ex As Exception
            ' On failure the raw message is shown and an empty string is returned, which
            ' btn_Edit_Click treats as 0.
            MessageBox.Show(ex.Message)
            Return ""
        Finally
            objConfig = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Keyword modes show the text box and hide the date pickers; clearing the text keeps an
    ''' earlier keyword from being applied to a different field.
    ''' </summary>
    Private Sub rdbDO_No_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbDO_No.CheckedChanged
        dtpDate.Visible = False
        dateEnd.Visible = False
        lb_to.Visible = False
        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
    End Sub
    Private Sub rdbReference_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        dtpDate.Visible = False
        dateEnd.Visible = False
        lb_to.Visible = False
        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
    End Sub
    Private Sub rdbSKU_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbSKU.CheckedChanged
        dtpDate.Visible = False
        dateEnd.Visible = False
        lb_to.Visible = False
        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
    End Sub

    ''' <summary>
    ''' Date mode hides and clears the keyword box, so only the date range filters the search.
    ''' </summary>
    Private Sub rdbDO_Date_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbDO_Date.CheckedChanged
        dtpDate.Visible = True
        dateEnd.Visible = True
        lb_to.Visible = True
        txtKeySearch.Visible = False
        txtKeySearch.Text = ""
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            GetProductionOrder()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub grdProductionOrderTAG_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdProductionOrderTAG.CellDoubleClick
        Try
            ' Reuses the edit handler, so a double-click on any cell edits the current row.
            btn_Edit_Click(sender, e)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txttopView_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txttopView.KeyPress
        Try
            ' A True result from CurrencyOnly marks the key as handled, which keeps it out of the
            ' box.
            e.Handled = CurrencyTextBox.CurrencyOnly(txttopView, e.KeyChar, False)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub rdbRef_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbRef.CheckedChanged
        dtpDate.Visible = False
        dateEnd.Visible = False
        lb_to.Visible = False
        txtKeySearch.Visible = True
        txtKeySearch.Text = ""
    End Sub

End Class
