''' <summary>Rules of part 010 (WMS_SM_Formula) that need no server.</summary>
Public Class FormulaTests

    <Fact>
    Public Sub To_Date_TakesYearsAbove2500AsBuddhistEra()
        ' A year above 2500 is read as Buddhist Era, so 2567 comes out as 2024 (543 less). A year
        ' of 2024 passes unchanged, and month and day have no leading zeros.
        Assert.Equal("2024-3-15", W_Function.To_Date(New Date(2567, 3, 15)))
        Assert.Equal("2024-3-15", W_Function.To_Date(New Date(2024, 3, 15)))
    End Sub

    <Fact>
    Public Sub IsNullOrEmptyOrDBNull_GivesTheTypesDefault()
        ' Each empty kind of input gives the default of the asked type: the empty string for
        ' String and 0 for Integer. A real value comes back as it is.
        Assert.Equal("", ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(DBNull.Value, GetType(String)))
        Assert.Equal(0, ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData("", GetType(Integer)))
        Assert.Equal("A", ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData("A", GetType(String)))
    End Sub
End Class

''' <summary>Rules of part 010 that read the database.</summary>
<Collection("Database")>
Public Class FormulaDatabaseTests

    <Fact>
    Public Sub DocumentNumber_FollowsTheHighestOfThisYear_ForATwoLetterPrefix()
        ' The current two-digit year, so the seeded number falls in the year the generator
        ' numbers.
        Dim yy As String = (Now.Year Mod 100).ToString("00")
        Dim db As New DBType_SQLServer
        db.SQLServerCommand.Parameters.Clear()
        ' The running part 90000000 is seeded so that the expected next number is known exactly:
        ' 90000000 plus one gives 90000001.
        db.SQLServerCommand.Parameters.Add("@No", SqlDbType.VarChar, 50).Value = "LR" & yy & "90000000"
        db.SetSQLString = "INSERT INTO tb_LocationReserve (LocationReserve_Index, LocationReserve_No, add_date) VALUES ('DOCNO_TEST', @No, getdate())"
        db.EXEC_Command()
        ' The Finally deletes the seeded row even when an assertion fails, so later runs do not
        ' start from 90000000.
        Try
            Assert.Equal("LR" & yy & "90000001", New Sy_DocumentNumber().getAuto_DocumentNumber("LR", "LocationReserve_No", "tb_LocationReserve"))
            ' The form the savers use, on their own connection and transaction.
            db.connectDB()
            ' Both overloads must give the same 90000001, so the first call does not store the
            ' number it hands out; the rollback undoes whatever the transaction form wrote.
            Dim trans = db.Connection.BeginTransaction()
            Assert.Equal("LR" & yy & "90000001", New Sy_DocumentNumber().getAuto_DocumentNumber(db.Connection, trans, "LR", "LocationReserve_No", "tb_LocationReserve"))
            trans.Rollback()
            db.disconnectDB()
        Finally
            db.SQLServerCommand.Parameters.Clear()
            db.SetSQLString = "DELETE FROM tb_LocationReserve WHERE LocationReserve_Index = 'DOCNO_TEST'"
            db.EXEC_Command()
        End Try
    End Sub

    ''' <summary>A pallet-tag number whose first candidate is taken (by a tag of another document type with the same format)
    ''' while this type has no running number yet: the next one is taken, at full width.</summary>
    <Fact>
    Public Sub PalletTagNumber_FirstCandidateTaken_TakesTheNextAtFullWidth()
        Dim db As New DBType_SQLServer
        ' Document type T010PP numbers tags as PT plus a 4-digit running part. Tag T010T1 of this
        ' type has no number yet, and tag T010T2 of another type already holds PT0001, the first
        ' candidate.
        db.SetSQLString = "INSERT INTO ms_DocumentType_PrintPallet (DocumentTypePrintPallet_Index, Process_Id, Format_Date, Format_Running, Format_Document, Sys_Key_Name, Reset_Running_By) VALUES ('T010PP', 1, 'yyMM', '0000', 'PT[Format_Running]', '', '') " &
            "INSERT INTO tb_ProductionOrderTAG (ProductionOrderTAG_Index, ProductionOrderTAG_No, DocumentTypePrintPallet_Index) VALUES ('T010T1', '', 'T010PP'), ('T010T2', 'PT0001', 'T010XX')"
        db.EXEC_Command()
        ' The date is passed, but the format has no date part, so it does not appear in PT0002.
        Assert.Equal("PT0002", New Sy_AutoyyyyMM_PrintPallet().Auto_DocumentType_Number_NT("T010PP", New Date(2031, 5, 2), ""))
    End Sub

    ''' <summary>Several users saving documents of one type at the same moment each get a number of their own.</summary>
    <Fact>
    Public Sub DocumentTypeNumber_AskedForAtOnce_IsGivenOnceEach()
        Dim db As New DBType_SQLServer
        ' The counter row T010DN_No starts at 0, so the first number handed out should be RC0001.
        db.SetSQLString = "INSERT INTO ms_DocumentType (DocumentType_Index, Description, Process_Id, Format_Document, Format_Date, Format_Running, Sys_Key_Name) " &
                          "VALUES ('T010DN', 'Receive', 1, 'RC[Format_Running]', 'yyMM', '0000', 'T010DN_No') " &
                          "INSERT INTO Sy_AutoNumber (Sys_Key, Sys_Value) VALUES ('T010DN_No', '0')"
        db.EXEC_Command()
        Dim numbers As New Concurrent.ConcurrentBag(Of String)
        ' The barrier holds each of the eight threads until all have arrived, so the eight
        ' requests reach the server together.
        Dim start As New Threading.Barrier(8)
        Dim user As Threading.ThreadStart = Sub()
                                                start.SignalAndWait()
                                                Try
                                                    numbers.Add(CStr(New Sy_DocumentNumber().Auto_DocumentType_Number("T010DN", "", "")))
                                                Catch ex As Exception
                                                    ' The message is kept as a value so that a thread
                                                    ' that failed shows up in the assertion instead of
                                                    ' being lost.
                                                    numbers.Add(ex.Message)
                                                End Try
                                            End Sub
        Dim users = Enumerable.Range(0, 8).Select(Function(i) New Threading.Thread(user)).ToList()
        users.ForEach(Sub(t) t.Start())
        users.ForEach(Sub(t) t.Join())
        ' Ordinal sorting works because every number has the same width. RC0001 to RC0008 must
        ' each appear exactly once; a duplicate or an error message breaks the sequence.
        Assert.Equal(Enumerable.Range(1, 8).Select(Function(i) "RC" & i.ToString("0000")), numbers.OrderBy(Function(n) n))
        ' The next call gives RC0009, showing that the counter stored all eight increments.
        Assert.Equal("RC0009", New Sy_DocumentNumber().Auto_DocumentType_Number("T010DN", "", ""))
    End Sub

    <Fact>
    Public Sub NumberedMessage_ShowsItsHeaderAndText_InTheChosenLanguage()
        ' Message 1 gives the Thai header and text, and message 5 the English confirmation. An
        ' unknown number such as 999999 gives two empty strings rather than an error.
        Assert.Equal({"แจ้งเตือน", "บันทึกข้อมูลเรียบร้อยแล้ว"}, New W_Language(W_Language.enmLanguage.Thai).GetMessage("1"))
        Assert.Equal({"Confirm", "Do you want to delete the selected item?"}, New W_Language(W_Language.enmLanguage.English).GetMessage("5"))
        Assert.Equal({"", ""}, New W_Language(W_Language.enmLanguage.English).GetMessage("999999"))
    End Sub
End Class
