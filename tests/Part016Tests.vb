Imports WMS_STD_RENLARIA_Adjust

''' <summary>
''' Part 016: a count above the book is taken in on a new pallet (Adjust_Support.InsertORDER); its tag
''' number starts with the pallet type of the receive document type and runs on from the last tag saved.
''' </summary>
<Collection("Database")>
Public Class Part016Tests

    Private Shared Sub Execute(sql As String)
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
    End Sub

    <Fact>
    Public Sub genTag_No_StartsWithThePalletTypeOfTheDocumentType_AndRunsOn()
        Dim docType = "W" & Guid.NewGuid().ToString("N").Substring(0, 12)
        Execute("INSERT INTO ms_DocumentType (DocumentType_Index, document_group_name) VALUES ('" & docType & "', 'P')")
        Dim support As New Adjust_Support
        support.GetServerDateBatch()

        Dim first = support.genTag_No(docType)
        Execute("INSERT INTO tb_Tag (TAG_Index, TAG_No) VALUES ('" & docType & "', '" & first & "')")
        Dim second = support.genTag_No(docType)

        Assert.StartsWith("P", first)
        Assert.StartsWith("P", second)
        Assert.NotEqual(first, second)
    End Sub

End Class
