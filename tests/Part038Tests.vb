''' <summary>Part 038: the borrow/return report loader the borrow screens print through (as WMS_STD_TMM_Report).</summary>
<Collection("Database")>
Public Class Part038Tests

    ''' <summary>
    ''' Runs one statement as a non-query. It is used only to insert the rows the report reads.
    ''' </summary>
    Private Shared Sub Execute(sql As String)
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
    End Sub

    ''' <summary>The rows the report was given (the report stand-in keeps them).</summary>
    Private Shared Function ReportRows(rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument) As DataTable
        ' Reads the non-public instance property Data of the report object by reflection and casts
        ' it to a DataTable, giving the rows that LoadReport handed to the report.
        Return CType(rpt.GetType().GetProperty("Data", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(rpt), DataTable)
    End Function

    <Fact>
    Public Sub LoadReport_BorrowPrintout_HoldsTheLinesOfTheChosenBorrowOnly()
        Dim chosen = "B" & Guid.NewGuid().ToString("N").Substring(0, 12)
        Dim other = "B" & Guid.NewGuid().ToString("N").Substring(0, 12)
        For Each borrow In {chosen, other}
            Execute("INSERT INTO tb_Borrow (Borrow_Index, Borrow_No, Borrow_Date, Status) VALUES ('" & borrow & "', 'BR" & borrow & "', '2024-03-01', 2)")
        Next
        For Each line In {"1", "2"}
            ' The chosen borrow gets two lines with Total_Qty 1 and 2, keyed L1 or L2 plus the
            ' borrow key without its first two characters. The other borrow gets one line of 5,
            ' which must not appear.
            Execute("INSERT INTO tb_BorrowLocation (BorrowLocation_Index, Borrow_Index, Total_Qty) VALUES ('L" & line & chosen.Substring(2) & "', '" & chosen & "', " & line & ")")
        Next
        Execute("INSERT INTO tb_BorrowLocation (BorrowLocation_Index, Borrow_Index, Total_Qty) VALUES ('L3" & other.Substring(2) & "', '" & other & "', 5)")

        ' The filter is passed as SQL text starting with And, limiting the rows to the chosen
        ' borrow. The rows come from VIEW_Borrow_Detail and carry the borrow number.
        Dim rows = ReportRows(New WMS_STD_OBVIBEX_Report.Loading_Report("rptBorrow", "And Borrow_Index ='" & chosen & "'", Nothing).LoadReport())
        Assert.Equal("VIEW_Borrow_Detail", rows.TableName)
        Assert.Equal({"1", "2"}, rows.Rows.Cast(Of DataRow).Select(Function(r) r("Total_Qty").ToString).OrderBy(Function(q) q).ToArray())
        Assert.All(rows.Rows.Cast(Of DataRow), Sub(r) Assert.Equal("BR" & chosen, r("Borrow_No").ToString))
    End Sub

End Class
