Imports WMS_STD_RENLARIA_INVENTORY

''' <summary>
''' Part 018: the daily balance closing (frmReCalculate) takes the range it closes from the customer's
''' transactions and daily balances.
''' </summary>
<Collection("Database")>
Public Class Part018Tests

    Private Shared Function NewIndex() As String
        Return "V" & Guid.NewGuid().ToString("N").Substring(0, 12)
    End Function

    Private Shared Sub Execute(sql As String)
        Dim db As New DBType_SQLServer
        db.SetSQLString = sql
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()
    End Sub

    Private Shared Sub AddTransaction(customer As String, day As String)
        Execute("INSERT INTO tb_Transaction (Transaction_Index, Customer_Index, Transation_Date) VALUES ('" & NewIndex() & "', '" & customer & "', '" & day & "')")
    End Sub

    ''' <summary>The closing range LoadBeginRecal sets for the customer (its date pickers), as the form's Load calls it.</summary>
    Private Shared Function Range(customer As String) As String
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Using frm As New frmReCalculate With {.Customer_Index = customer}
            ' Load unchecks the automatic end date and sets en-GB (dates are parsed day first) before LoadBeginRecal.
            CType(frm.Controls.Find("dtpEndRecalAuto", True)(0), DateTimePicker).Checked = False
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
            frm.LoadBeginRecal()
            Threading.Thread.CurrentThread.CurrentCulture = culture
            Dim picker = Function(name As String) CType(frm.Controls.Find(name, True)(0), DateTimePicker).Value.ToString("yyyy-MM-dd")
            Return picker("dtpBeginDateRecal") & ".." & picker("dtpEndRecal")
        End Using
    End Function

    <Fact>
    Public Sub LoadBeginRecal_WithNoDailyBalance_RunsFromTheFirstToTheLastTransaction()
        Dim customer = NewIndex()
        AddTransaction(customer, "2024-03-09")
        AddTransaction(customer, "2024-03-02")
        AddTransaction(NewIndex(), "2024-01-01")

        Assert.Equal("2024-03-02..2024-03-09", Range(customer))
    End Sub

    <Fact>
    Public Sub LoadBeginRecal_AfterAClosing_StartsFromTheLastClosedDay()
        Dim customer = NewIndex()
        AddTransaction(customer, "2024-03-02")
        AddTransaction(customer, "2024-03-20")
        Execute("INSERT INTO svar_DailyBalance (Customer_Index, add_date) VALUES ('" & customer & "', '2024-03-05')")
        Execute("INSERT INTO svar_DailyBalance (Customer_Index, add_date) VALUES ('" & customer & "', '2024-03-11')")

        Assert.Equal("2024-03-11..2024-03-20", Range(customer))
    End Sub

    ''' <summary>A closing keeps the customer it was started for: the customer search is locked while it runs, and
    ''' unlocked when it ends.</summary>
    <Fact>
    Public Sub Closing_WhileItRuns_KeepsItsCustomer()
        Dim customer = NewIndex()
        AddTransaction(customer, "2019-03-02")
        AddTransaction(customer, "2019-03-05")
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Dim previous = Threading.SynchronizationContext.Current
        Dim handedBack As New Part019Tests.HandedBack
        Dim customerDuringTheRun As String = Nothing
        ' The program runs in en-GB (dates are parsed day first), as Load sets it.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Using frm As New frmReCalculate With {.Customer_Index = customer}, answer As New Timer With {.Interval = 300}
            Dim search = CType(frm.Controls.Find("btnSeachCustomer", True)(0), Button)
            Dim status = frm.Controls.Find("Label1", True)(0)
            ' Message boxes and the search popup are answered Yes. The worker hands its progress and completion back
            ' through the context it finds once the confirm's message loop ends; this one runs them between the DoEvents below.
            AddHandler answer.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot frm AndAlso f.Modal).ToList.ForEach(
                Sub(f)
                    Threading.SynchronizationContext.SetSynchronizationContext(handedBack)
                    f.DialogResult = DialogResult.Yes
                End Sub)
            answer.Start()
            frm.Show()
            CType(frm.Controls.Find("chkCustomer", True)(0), CheckBox).Checked = True
            CType(frm.Controls.Find("btnOK", True)(0), Button).PerformClick()
            ' The search popup, when it opens, is closed with no customer picked.
            search.PerformClick()
            customerDuringTheRun = frm.Customer_Index
            Dim deadline = Now.AddMinutes(1)
            Do Until status.Text = "ประมวลผลเรียบร้อย" OrElse customerDuringTheRun <> customer OrElse Now > deadline
                handedBack.RunPosted()
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            Loop
            Threading.SynchronizationContext.SetSynchronizationContext(previous)
            Threading.Thread.CurrentThread.CurrentCulture = culture
            frm.Close()
            Assert.Equal(customer, customerDuringTheRun)
            Assert.True(search.Enabled)
        End Using
    End Sub

End Class
