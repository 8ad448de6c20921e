' Builds and opens a picking-performance report. On load, a document-type combo is filled from
' ms_DocumentType. On OK, a grouped SQL query is assembled from the form's filters and its text is
' handed, with display-only parameter strings, to a frmReportViewerMain_Graph dialog shown
' modally. The query totals quantity, weight and volume per user named in update_by, limited by an
' optional document type and a date range, and sorted by a chosen column and direction. The
' checkbox handler enables the combo only while document-type filtering is on.
Imports WMS_STD_ReportSite.WMSReport
Public Class frmPickingPerformance

    Private Sub frmPickingPerformance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.cbDocumentType.Enabled = False
            Me.Set_ComboDocumentType()
            ' Index 0 makes Set_strSQL order by user name; an index outside 0 to 2 would give a
            ' query with no ORDER BY.
            Me.cbSortBy.SelectedIndex = 0
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Try
            Dim obj As New frmReportViewerMain_Graph
            If chkDocumentType.Checked Then
                ' The report label uses the combo's Text, while the query filters on its
                ' SelectedValue.
                obj.parameterProductType = Me.cbDocumentType.Text
            Else
                obj.parameterProductType = "แสดงทั้งหมด"
            End If
            ' This range is only shown on the report, in day-first form; Set_strSQL builds its own
            ' month-first bounds.
            obj.ParameterstrDate = Me.dtStartDate.Value.ToString("dd/MM/yyyy") & " - " & Me.dtEndDate.Value.ToString("dd/MM/yyyy")

            ' Document_Index receives the complete SQL text, not an index.
            obj.Document_Index = Set_strSQL()
            obj.Report_Name = "rptPickingPerformance"

            obj.ShowDialog()
            obj.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub


#Region "Function"
    Public Sub Set_ComboDocumentType()
        Dim mySQL As New WMS_STD_Formula.SQLCommands
        Dim myDT As New DataTable
        Dim strSQL As String = ""
        strSQL = "SELECT DocumentType_Index, Description "
        strSQL &= "FROM  ms_DocumentType "
        strSQL &= "WHERE (Process_Id = 2) AND (Status_id <> -1) "
        strSQL &= "ORDER BY DocumentType_Index ASC"

        Try
            With Me.cbDocumentType
                .Items.Clear()
                mySQL.SQLComand(strSQL)
                myDT = mySQL.DataTable
                ' With no rows, DataSource is never set, so the combo stays empty after the Clear
                ' above.
                If myDT.Rows.Count > 0 Then
                    .DataSource = myDT
                    .DisplayMember = "Description"
                    .ValueMember = "DocumentType_Index"
                Else
                    .Refresh()
                End If
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            myDT = Nothing
            mySQL = Nothing
        End Try
    End Sub


    Public Function Set_strSQL() As String

        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Dim strOrderBy As String = ""
        Dim strSortOrder As String = ""
        Dim strSort As String = ""
        Dim strgroupBy As String = ""

        strSQL = "  SELECT     se_User.userFullName AS username, SUM(dbo.tb_WithdrawItem.Total_Qty) AS Sum_Total_Qty, SUM(dbo.tb_WithdrawItem.Weight) "
        strSQL &= "                       AS Sum_Weight, SUM(dbo.tb_WithdrawItem.Volume) AS Sum_Volume"
        strSQL &= " FROM         dbo.tb_WithdrawItem INNER JOIN"
        strSQL &= "     dbo.tb_Withdraw ON dbo.tb_WithdrawItem.Withdraw_Index = dbo.tb_Withdraw.Withdraw_Index Left JOIN "
        strSQL &= " se_User ON se_User.username = dbo.tb_WithdrawItem.update_by "
        strSQL &= " WHERE     (dbo.tb_Withdraw.Status = 2) "
        ' Status is grouped so HAVING can test it, keeping item rows with Status -9 while WHERE
        ' keeps headers with Status 2.
        strgroupBy &= " GROUP BY se_User.userFullName, dbo.tb_WithdrawItem.Status"
        strgroupBy &= " HAVING      (dbo.tb_WithdrawItem.Status = - 9)" 'Confirm Picking Completed

        'Document Type
        If chkDocumentType.Checked = True Then
            ' Apostrophes are doubled before the value is placed inside the quoted literal.
            strWhere &= " AND (dbo.tb_Withdraw.DocumentType_Index = '" & Replace(CStr(Me.cbDocumentType.SelectedValue), "'", "''") & "') "
        End If

        'Date
        Dim sDate As String = Format(Me.dtStartDate.Value, "MM/dd/yyyy").ToString & " 00:00:00"
        Dim eDate As String = Format(Me.dtEndDate.Value.AddDays(1), "MM/dd/yyyy").ToString & "  00:00:00"
        strWhere &= " And ((tb_Withdraw.Withdraw_date >= '" & sDate & "') AND (tb_Withdraw.Withdraw_date < '" & eDate & "'))"

        'Sort Order
        If chkSortOrder.Checked = False Then
            strSortOrder = " ASC "
        Else
            strSortOrder = " DESC "
        End If

        Select Case Me.cbSortBy.SelectedIndex
            Case 0
                strOrderBy = " ORDER BY se_User.userFullName " & strSortOrder
            Case 1
                strOrderBy = " ORDER BY SUM(dbo.tb_WithdrawItem.Total_Qty)" & strSortOrder
            Case 2
                strOrderBy = " ORDER BY SUM(dbo.tb_WithdrawItem.Volume)" & strSortOrder

        End Select

        ' The order is required: the strWhere pieces begin with AND to extend the base WHERE, and
        ' they must come before GROUP BY and HAVING, which must come before ORDER BY.
        strSQL &= strWhere & strgroupBy & strOrderBy

        Return strSQL

    End Function

#End Region


    Private Sub chkDocumentType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDocumentType.CheckedChanged
        Try
            If chkDocumentType.Checked Then
                Me.cbDocumentType.Enabled = True
            Else
                Me.cbDocumentType.Enabled = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
