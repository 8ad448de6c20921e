' Checks that ReserveTransaction.SaveData in ADDNEW mode writes a reservation header and its
' location lines in one transaction and hands back a key that differs from the temporary one the
' objects were built with. Header and Line build objects that share one temporary index, NewIndex
' makes keys unique per run, and Scalar reads single values back from the database as text. Each
' test builds its data, calls SaveData once and then queries the tables directly.
Imports WMS_STD_OUTB_Reserv_Datalayer

''' <summary>Part 028: a reservation is saved under a temporary key, then re-keyed with its lines in the same transaction.</summary>
<Collection("Database")>
Public Class Part028Tests

    ''' <summary>
    ''' "R" plus the first 12 hex digits of a new GUID gives a 13-character key, so rows from one
    ''' run never meet rows left by earlier runs.
    ''' </summary>
    Private Shared Function NewIndex() As String
        Return "R" & Guid.NewGuid().ToString("N").Substring(0, 12)
    End Function

    ''' <summary>
    ''' The SQL and the Scalar mode are set before EXEC_Command runs; the value comes back as a
    ''' string, so assertions compare text such as "1" or "10".
    ''' </summary>
    Private Shared Function Scalar(sql As String) As String
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
        db.EXEC_Command()
        Return db.GetScalarOutput
    End Function

    Private Shared Function Header(tempIndex As String, reserveNo As String) As tb_Reserve
        Return New tb_Reserve With {.Reserve_Index = tempIndex, .Reserve_No = reserveNo, .Reserve_Date = New Date(2024, 3, 1),
                                    .Customer_Index = "0010000000001", .DocumentType_Index = "0010000000017", .add_by = "tester"}
    End Function

    Private Shared Function Line(tempIndex As String, qty As Double) As tb_ReserveLocation
        Return New tb_ReserveLocation With {.ReserveLocation_Index = NewIndex(), .Reserve_Index = tempIndex, .Sku_Index = "0010000000007",
                                            .Package_Index = "0010000000002", .Qty = qty, .Total_Qty = qty, .Ratio = 1, .Status = 0,
                                            .MfgDate = New Date(2024, 1, 1), .ExpDate = New Date(2025, 1, 1)}
    End Function

    <Fact>
    Public Sub SaveData_AddNew_RekeysHeaderAndLinesToTheNewIndex()
        Dim temp = NewIndex()
        Dim no = NewIndex()
        ' Lines of 4 and 6 both carry the temporary index; after the save they should sum to 10
        ' under the new index.
        Dim trans As New ReserveTransaction(ReserveTransaction.enuOperation_Type.ADDNEW, Header(temp, no), New List(Of tb_ReserveLocation) From {Line(temp, 4), Line(temp, 6)})
        Dim index = trans.SaveData()

        Assert.NotEqual("", index)
        Assert.NotEqual(temp, index)
        Assert.Equal(index, Scalar("SELECT Reserve_Index FROM tb_Reserve WHERE Reserve_No = '" & no & "'"))
        Assert.Equal("1", Scalar("SELECT Status FROM tb_Reserve WHERE Reserve_Index = '" & index & "'"))
        Assert.Equal("10", Scalar("SELECT SUM(Total_Qty) FROM tb_ReserveLocation WHERE Reserve_Index = '" & index & "' AND Status = 1"))
        ' No line may be left under the temporary key, which shows the lines were re-keyed along
        ' with the header.
        Assert.Equal("0", Scalar("SELECT COUNT(*) FROM tb_ReserveLocation WHERE Reserve_Index = '" & temp & "'"))
    End Sub

    <Fact>
    Public Sub SaveData_AddNew_LineThatFails_RollsBackAndThrows()
        Dim temp = NewIndex()
        Dim no = NewIndex()
        Dim bad = Line(temp, 2)
        ' The test relies on a line with no Asset_No failing during the save, after the header and
        ' the first line were already sent.
        bad.Asset_No = Nothing
        Dim trans As New ReserveTransaction(ReserveTransaction.enuOperation_Type.ADDNEW, Header(temp, no), New List(Of tb_ReserveLocation) From {Line(temp, 1), bad})

        Assert.ThrowsAny(Of Exception)(Sub() trans.SaveData())
        ' Neither the header nor the first line is left behind, so a failing line undoes
        ' everything written before it.
        Assert.Equal("0", Scalar("SELECT COUNT(*) FROM tb_Reserve WHERE Reserve_No = '" & no & "'"))
        Assert.Equal("0", Scalar("SELECT COUNT(*) FROM tb_ReserveLocation WHERE Reserve_Index = '" & temp & "'"))
    End Sub

    <Fact>
    Public Sub SaveData_LineOfStockWithoutDates_IsSavedWithEmptyDates()
        Dim temp = NewIndex()
        Dim no = NewIndex()
        Dim undated = Line(temp, 3)
        undated.MfgDate = Nothing
        undated.ExpDate = Nothing
        Dim index = New ReserveTransaction(ReserveTransaction.enuOperation_Type.ADDNEW, Header(temp, no), New List(Of tb_ReserveLocation) From {undated}).SaveData()

        ' The line is expected to be stored with both dates as NULL rather than failing or getting
        ' a placeholder date.
        Assert.Equal("1", Scalar("SELECT COUNT(*) FROM tb_ReserveLocation WHERE Reserve_Index = '" & index & "' AND MfgDate IS NULL AND ExpDate IS NULL"))
    End Sub
End Class
