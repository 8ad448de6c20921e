' Builds invoice report data from SQL Server using the connection, command and data adapter
' inherited from DBType_SQLServer, and returns it as DataTables or DataSets. Several methods read
' grouped charge rows and then overwrite their quantity, charge-value and amount columns in
' memory, using finer-grained rows from a second query: the per-date storage-and-other-charge list
' from getDataReport_Invoice, or a memo-dated item query. Grouped results from
' getGroupServiceCharge_Invoice*, getReport_DraftDebitNote are kept in _dataTable for the
' DataTable property. Every public method closes the connection in its Finally block. The two
' private helpers do not connect, so callers must call connectDB first; they bind either one
' @Invoice_Index or one parameter per comma-separated index in place of @Invoice_List.
Option Explicit On
Imports System.Data.SqlClient
Imports WMS_STD_Formula
Public Class Report_Customize_Invoice
    Inherits DBType_SQLServer
    ''' <summary>
    ''' Last grouped result produced by getGroupServiceCharge_Invoice,
    ''' getGroupServiceCharge_Invoice_New or getReport_DraftDebitNote.
    ''' UPDATE_INVOICEITEM_CHARGESTATUS sets it to Nothing.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String

    ''' <summary>
    ''' Returns whatever the most recent of those methods left in _dataTable, so it must be read
    ''' after the call that fills it.
    ''' </summary>
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

    ''' <summary>
    ''' Reads service charges whose status_id is not -1 through the inherited SetSQLString,
    ''' EXEC_DataAdapter and GetDataTable path. Only an empty ColumnName produces a SELECT.
    ''' </summary>
    Public Function SearchData_Service_Charge(ByVal ColumnName As String, ByVal pFilterValue As String) As DataTable
        Dim pstrSQL_Select, pstrSQL_Where, pstrSQL_Order As String
        pstrSQL_Select = ""
        pstrSQL_Where = ""
        pstrSQL_Order = ""
        Try
            If ColumnName = "" Then
                pstrSQL_Select = " SELECT     *" & _
                                    "    FROM       svar_Service_Charge" & _
                                    "  where status_id <> -1 "
                ' pFilterValue is pasted straight after the status condition, so it must be empty
                ' or a complete SQL fragment that starts with " and ...".
                pstrSQL_Where = pFilterValue
            Else

            End If

            ' With no filter the list is sorted by Description. With a filter, for example " and
            ' ServiceCharge_Index='X'", it is sorted by ServiceCharge_Index.
            If pFilterValue = "" Then
                pstrSQL_Order = " Order by Description"
            Else
                pstrSQL_Order = " Order by ServiceCharge_Index"
            End If

            SetSQLString = pstrSQL_Select & pstrSQL_Where & pstrSQL_Order
            Call connectDB()
            Call EXEC_DataAdapter()

            Return Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Returns the distinct Booking_No/Container_No/Paperless_No combinations (Str3/Str5/Str6) of
    ''' one invoice's items, with the invoice remark and isSubReport = 1. If there are no such rows,
    ''' or no group filter is given, it returns instead a single remark row with blank fields and
    ''' isSubReport = 0.
    ''' </summary>
    Public Function Report_SubOtherCharge(ByVal pstrInvoice_Index As String, ByVal strServiceChargeGroup_Index As String) As DataSet
        Dim pstrSql As String = ""
        Call connectDB()
        Try
            ' The remark comes from a correlated subquery, so every row repeats the same invoice
            ' remark.
            pstrSql = "  SELECT		(select Remark from tb_Invoice where Invoice_Index=INV.Invoice_Index) as Remark"
            pstrSql = pstrSql & "             ,INVI.Str3 as Booking_No,INVI.Str5 as Container_No,INVI.Str6 as Paperless_No"
            pstrSql = pstrSql & "             ,convert(bit,1) as isSubReport"
            pstrSql = pstrSql & " FROM		tb_InvoiceItem INVI inner join" & _
            " 				tb_Invoice INV ON INVI.Invoice_Index = INV.Invoice_Index " & _
            "  WHERE  INV.Invoice_Index=@Invoice_Index" & _
            strServiceChargeGroup_Index
            ' Items with all three reference fields empty are excluded, and GROUP BY collapses
            ' duplicate combinations into one row.
            pstrSql = pstrSql & "         AND	 (INVI.Str3 <> '' or INVI.Str5 <> '' or INVI.Str6   <> '')" & _
            " GROUP BY	INV.Invoice_Index,INVI.Str3 ,INVI.Str5 ,INVI.Str6  "

            With SQLServerCommand
                .Connection = Connection
                .CommandText = pstrSql
                .Parameters.Clear()
                .Parameters.Add("@Invoice_Index", SqlDbType.VarChar).Value = If(pstrInvoice_Index, "")
            End With
            DataAdapter.SelectCommand = SQLServerCommand
            DS = New DataSet("dsSubOtherCharge")
            DataAdapter.Fill(DS, "SubOtherCharge")
            ' Example: an invoice whose items have no Str3/Str5/Str6 values yields 0 rows here, so
            ' the TOP 1 fallback runs. An empty group filter always takes the fallback, even after
            ' the first query has run. An invoice with no items still returns no rows.
            If DS.Tables(0).Rows.Count = 0 Or strServiceChargeGroup_Index = "" Then
                pstrSql = "  select TOP 1 INV.Remark,'' as Booking_No ,'' as Container_No,'' as Paperless_No "
                pstrSql = pstrSql & "         ,convert(bit,0) as isSubReport"
                pstrSql = pstrSql & "  FROM tb_InvoiceItem INVI inner join" & _
                " 				tb_Invoice INV ON INVI.Invoice_Index = INV.Invoice_Index " & _
                "  WHERE  INV.Invoice_Index=@Invoice_Index"
                With SQLServerCommand
                    .Connection = Connection
                    .CommandText = pstrSql
                    .Parameters.Clear()
                    .Parameters.Add("@Invoice_Index", SqlDbType.VarChar).Value = If(pstrInvoice_Index, "")
                End With
                DataAdapter.SelectCommand = SQLServerCommand
                ' A new DataSet replaces the first one, so the rows from the first query are
                ' discarded rather than merged.
                DS = New DataSet("dsSubOtherCharge")
                DataAdapter.Fill(DS, "SubOtherCharge")
            End If
            Return DS
        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Fills every column of the draft-debit-note view for one invoice into a DataSet. The table is
    ''' named after the view. A Nothing index is sent as an empty string rather than DBNull.
    ''' </summary>
    Public Function Report_DRAFTDEBITNOTE(ByVal pstrInvoice_Index As String) As DataSet
        Dim pstrSql As String = ""
        Call connectDB()
        Try
            pstrSql = " SELECT  *"
            pstrSql = pstrSql & " FROM VIEW_RPT_InvoiceDraftDebitNote "
            pstrSql = pstrSql & " WHERE  Invoice_Index=@Invoice_Index"
            With SQLServerCommand
                .Connection = Connection
                .CommandText = pstrSql
                .Parameters.Clear()
                .Parameters.Add("@Invoice_Index", SqlDbType.VarChar).Value = If(pstrInvoice_Index, "")
            End With
            DataAdapter.SelectCommand = SQLServerCommand
            DS = New DataSet("dsInvoiceDraftDebitNote")
            DataAdapter.Fill(DS, "VIEW_RPT_InvoiceDraftDebitNote")
            Return DS
        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Accepts one invoice index or a comma-separated list of them. Returns a UNION of STORAGE rows
    ''' (invoice items with ServiceCharge_Type = 1) and OTHER rows (tb_InvoiceOtherCharge), each
    ''' summed per transaction date, charge, group, invoice, unit price and minimum charge.
    ''' getGroupServiceCharge_Invoice_New and getReport_DraftDebitNote filter this table by group
    ''' and unit price to recompute their totals.
    ''' </summary>
    Public Function getDataReport_Invoice(ByVal pstrInvoice_Index As String) As DataTable
        Dim pstrSQL As String
        Try
            Dim dt As DataTable
            pstrSQL = " "
            pstrSQL = " SELECT *"
            pstrSQL = pstrSQL & " FROM("
            ' Items without a memo, or whose memo has no date, take the invoice date as
            ' Transaction_Date.
            pstrSQL = pstrSQL & " SELECT   'STORAGE' as CHARGE ,  CASE isnull(dbo.tb_MemoHeader.Memo_Date, '') "
            pstrSQL = pstrSQL & "                      WHEN '' THEN Invoice_date ELSE dbo.tb_MemoHeader.Memo_Date END AS Transaction_Date"
            pstrSQL = pstrSQL & "             ,dbo.svar_Service_Charge.ServiceCharge_Index,dbo.svar_ServiceChargeGroup.ServiceChargeGroup_Index,dbo.tb_Invoice.Invoice_Index"
            pstrSQL = pstrSQL & "             ,dbo.tb_InvoiceItem.UnitPrice,dbo.tb_InvoiceItem.Flo4 AS MinimumCharge"
            pstrSQL = pstrSQL & "             ,SUM(dbo.tb_InvoiceItem.Qty) AS Qty, SUM(dbo.tb_InvoiceItem.Weight) AS Weight, SUM(dbo.tb_InvoiceItem.Volume) AS Volume"
            pstrSQL = pstrSQL & "             , SUM(dbo.tb_InvoiceItem.Flo3) AS Pallet, SUM(dbo.tb_InvoiceItem.Flo2) AS RT"
            pstrSQL = pstrSQL & "             , SUM(dbo.tb_InvoiceItem.Flo5) AS Charge_Value,SUM(dbo.tb_InvoiceItem.Amount) AS Amount"
            pstrSQL = pstrSQL & " FROM        dbo.tb_InvoiceItem INNER JOIN "
            pstrSQL = pstrSQL & "             dbo.tb_Invoice ON dbo.tb_InvoiceItem.Invoice_Index = dbo.tb_Invoice.Invoice_Index LEFT OUTER JOIN"
            pstrSQL = pstrSQL & "             dbo.svar_Service_Charge ON dbo.tb_InvoiceItem.ServiceCharge_Index = dbo.svar_Service_Charge.ServiceCharge_Index INNER JOIN"
            pstrSQL = pstrSQL & "             dbo.svar_ServiceChargeGroup ON dbo.tb_InvoiceItem.ServiceChargeGroup_Index = dbo.svar_ServiceChargeGroup.ServiceChargeGroup_Index LEFT OUTER JOIN"
            pstrSQL = pstrSQL & "             dbo.tb_MemoHeader ON dbo.tb_InvoiceItem.Memo_Index = dbo.tb_MemoHeader.Memo_Index"
            ' @Invoice_List appears in both halves of the UNION. GetInvoiceListDataTable replaces
            ' every occurrence, so both halves see the same list.
            pstrSQL = pstrSQL & " WHERE		dbo.svar_ServiceChargeGroup.ServiceChargeGroup_Index <> '' AND  dbo.tb_Invoice.Invoice_Index IN (@Invoice_List)"
            pstrSQL = pstrSQL & "     		AND ServiceCharge_Type = 1"
            ' Status and the date expression are grouped but Status is not selected. UNION also
            ' removes exact duplicates, so two storage groups whose selected values are identical
            ' come back as one row.
            pstrSQL = pstrSQL & " GROUP BY	dbo.tb_InvoiceItem.UnitPrice,dbo.svar_Service_Charge.ServiceCharge_Index,dbo.svar_ServiceChargeGroup.ServiceChargeGroup_Index,dbo.tb_Invoice.Invoice_Index, dbo.tb_InvoiceItem.Status"
            pstrSQL = pstrSQL & "					, dbo.tb_InvoiceItem.Flo4"
            pstrSQL = pstrSQL & "					, CASE isnull(dbo.tb_MemoHeader.Memo_Date, '') "
            pstrSQL = pstrSQL & "                      WHEN '' THEN Invoice_date ELSE dbo.tb_MemoHeader.Memo_Date END"
            pstrSQL = pstrSQL & "           UNION"
            ' The OTHER half selects the columns in the same order and with the same names as the
            ' STORAGE half, because UNION matches columns by position.
            pstrSQL = pstrSQL & " SELECT  'OTHER' as CHARGE, OTH.Transaction_Date,OTH.ServiceCharge_Index,OTH.ServiceChargeGroup_index,OTH.Invoice_Index,OTH.UnitPrice,OTH.MinimumCharge"
            pstrSQL = pstrSQL & "		    ,sum(OTH.Qty) as Qty,sum(OTH.Weight) as Weight,sum(OTH.Volume) as Volume,sum(OTH.Pallet) as Pallet,sum(OTH.RT) as RT"
            pstrSQL = pstrSQL & "		    ,sum(OTH.Charge_Value) as Charge_Value,sum(OTH.Amount) as Amount"
            pstrSQL = pstrSQL & " FROM tb_InvoiceOtherCharge OTH"
            pstrSQL = pstrSQL & " WHERE OTH.ServiceChargeGroup_Index <> '' AND  OTH.Invoice_Index IN (@Invoice_List)"
            pstrSQL = pstrSQL & " GROUP BY OTH.Transaction_Date,OTH.ServiceCharge_Index,OTH.ServiceChargeGroup_index,OTH.Invoice_Index,OTH.UnitPrice,OTH.MinimumCharge"
            pstrSQL = pstrSQL & " ) CHRGEALL"
            pstrSQL = pstrSQL & " ORDER BY Transaction_Date,ServiceChargeGroup_Index, UnitPrice"
            ' The helper does not open a connection itself, so the connection must be opened
            ' first.
            Call connectDB()
            dt = New DataTable
            dt = GetInvoiceListDataTable(pstrSQL, pstrInvoice_Index)
            Return dt
        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Loads one invoice's other-charge rows grouped by status, charge, group, unit price and
    ''' minimum charge. It then replaces each group row's totals with sums over the
    ''' getDataReport_Invoice rows that have the same group index and unit price. Those rows include
    ''' storage lines of that group as well as other charges. chkSelect marks rows for selection
    ''' according to pintChargeStatus. The result is left in _dataTable.
    ''' </summary>
    Public Sub getGroupServiceCharge_Invoice_New(ByVal pstrInvoice_Index As String, ByVal pintChargeStatus As Integer)
        Dim pstrSQL As String = " "
        Try
            Dim dr() As DataRow
            Dim dt, dtGroupOtherCharge As DataTable
            Dim ii As Integer
            Dim pstrFilter As String
            Dim rowOther As DataRow
            Dim rowsOtherCharge() As DataRow
            Dim _Amount, _Charge_Value As Double
            Dim rowSum As DataRow

            ' Status 99 inverts the check flag: rows whose status is 99 are unchecked and all
            ' others are checked. Any other value, for example 5, checks only rows whose status is
            ' 5. The value is an Integer, so only digits are concatenated into the SQL.
            If pintChargeStatus = 99 Then
                pstrSQL = " SELECT" & vbTab & "    0 as Seq,Status,CASE tb_InvoiceOtherCharge.Status" & _
                                    " WHEN " & pintChargeStatus & " THEN CONVERT(bit, 0)" & _
                                    " ELSE CONVERT(bit, 1) END AS chkSelect"
            Else
                pstrSQL = " SELECT" & vbTab & "    0 as Seq,Status,CASE tb_InvoiceOtherCharge.Status" & _
                                    " WHEN " & pintChargeStatus & " THEN CONVERT(bit, 1)" & _
                                    " ELSE CONVERT(bit, 0) END AS chkSelect"
            End If
            pstrSQL = pstrSQL & vbTab & vbTab & "        ,ServiceCharge_Index,ServiceChargeGroup_Index,UnitPrice,ServiceCharge_Desc,ServiceChargeGroup_Desc"
            pstrSQL = pstrSQL & vbTab & vbTab & "        ,SUM(Total_Qty) AS Qty, SUM(Weight) AS Weight, SUM(Volume) AS Volume" & _
                                                vbTab & vbTab & "        ,SUM(RT) AS RT,SUM(Pallet) AS Pallet,SUM(Amount) AS Amount, SUM(Charge_Value) AS Charge_Value, MinimumCharge AS MinimumRate,MinimumCharge"
            pstrSQL = pstrSQL & " FROM        tb_InvoiceOtherCharge "
            ' Rows with a null or empty group description are excluded.
            pstrSQL = pstrSQL & " WHERE       Invoice_Index=@Invoice_Index AND isnull(ServiceChargeGroup_Desc,'') <> ''"
            If pintChargeStatus = 99 Then
                ' In the 99 mode, rows with status 9 are left out entirely.
                pstrSQL = pstrSQL & " AND  Status not in  (9)    "
            End If
            pstrSQL = pstrSQL & " GROUP BY    Status,ServiceCharge_Index,ServiceChargeGroup_Index,UnitPrice,ServiceCharge_Desc,ServiceChargeGroup_Desc,MinimumCharge"
            pstrSQL = pstrSQL & " ORDER BY    ServiceCharge_Index"
            Call connectDB()
            dtGroupOtherCharge = New DataTable
            dtGroupOtherCharge = GetInvoiceDataTable(pstrSQL, pstrInvoice_Index)

            dt = New DataTable
            ' getDataReport_Invoice disconnects in its own Finally block. Everything after this
            ' line works only on the two in-memory tables.
            dt = getDataReport_Invoice(pstrInvoice_Index)
            ii = 0
            pstrFilter = ""
            For Each rowSum In dtGroupOtherCharge.Rows
                ' The filter matches on group and unit price only, not on charge index or status.
                ' All group rows sharing a group and price therefore receive identical totals.
                pstrFilter = "ServiceChargeGroup_Index='" & rowSum("ServiceChargeGroup_Index").ToString & _
                                "' AND UnitPrice='" & rowSum("UnitPrice").ToString & "'"
                dr = dt.Select(pstrFilter)
                ' When nothing matches, the group row keeps the sums read from
                ' tb_InvoiceOtherCharge.
                If dr.Length > 0 Then
                    rowSum("Qty") = dt.Compute("SUM(Qty)", pstrFilter)
                    rowSum("Weight") = dt.Compute("SUM(Weight)", pstrFilter)
                    rowSum("Volume") = dt.Compute("SUM(Volume)", pstrFilter)
                    rowSum("Pallet") = dt.Compute("SUM(Pallet)", pstrFilter)
                    rowSum("RT") = dt.Compute("SUM(RT)", pstrFilter)
                    ' This sum is overwritten below by the value accumulated in the loop.
                    rowSum("Charge_Value") = dt.Compute("SUM(Charge_Value)", pstrFilter)

                    'หา Amount
                    rowsOtherCharge = dt.Select(pstrFilter)
                    _Amount = 0
                    _Charge_Value = 0
                    ' Each matching row adds Charge_Value × UnitPrice to the amount. If that
                    ' product is 0, its stored Amount is added instead. Example: rows (2, 50,
                    ' amount 0) and (0, 50, amount 30) give 100 + 30 = 130.
                    For Each rowOther In rowsOtherCharge
                        _Charge_Value += rowOther("Charge_Value")
                        _Amount += (rowOther("Charge_Value") * rowOther("UnitPrice"))
                        If (rowOther("Charge_Value") * rowOther("UnitPrice")) = 0 Then
                            _Amount += rowOther("Amount")
                        End If
                    Next
                    ' Totals are rounded only once, after accumulation: 4 decimals for the charge
                    ' value and 2 for the amount.
                    rowSum("Charge_Value") = FormatNumber(_Charge_Value, 4)
                    rowSum("Amount") = FormatNumber(_Amount, 2)
                    ' The minimum charge is taken from the first matching row. Example: a computed
                    ' amount of 80 against a minimum of 100 becomes 100.00.
                    If rowSum("Amount") < dr(0)("MinimumCharge") Then
                        rowSum("Amount") = FormatNumber(dr(0)("MinimumCharge"), 2)
                    End If
                End If
                ii += 1
            Next
            _dataTable = dtGroupOtherCharge
        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Groups one invoice's non-storage items (ServiceCharge_Type not 1) and sets chkSelect to 1
    ''' where the item status equals pintChargeStatus. With 99, rows are grouped without unit price
    ''' and returned as read. Otherwise a second, memo-dated query recomputes charge values from
    ''' each group's handling unit, and the totals of memo-dated groups are replaced from it. The
    ''' result is left in _dataTable.
    ''' </summary>
    Public Sub getGroupServiceCharge_Invoice(ByVal pstrInvoice_Index As String, ByVal pintChargeStatus As Integer)
        Dim pstrSQL As String = " "
        Try
            Dim dr() As DataRow
            If pintChargeStatus = 99 Then
                pstrSQL = " SELECT   tb_InvoiceItem.Status,case tb_InvoiceItem.Status "
                pstrSQL = pstrSQL & "         when " & pintChargeStatus & " then convert(bit,1) "
                pstrSQL = pstrSQL & "         else convert(bit,0) end  as chkSelect"
                pstrSQL = pstrSQL & "         ,0 as Seq,svar_Service_Charge.ServiceCharge_Index,svar_ServiceChargeGroup.ServiceChargeGroup_Index"
                pstrSQL = pstrSQL & "         ,svar_Service_Charge.Description as ServiceCharge_Desc,svar_ServiceChargeGroup.Description as ServiceChargeGroup_Desc"
                pstrSQL = pstrSQL & "         ,SUM(tb_InvoiceItem.Qty) AS Qty, SUM(tb_InvoiceItem.Weight) AS Weight"
                pstrSQL = pstrSQL & "         ,SUM(tb_InvoiceItem.Volume) AS Volume, SUM(tb_InvoiceItem.Amount) AS Amount"
                pstrSQL = pstrSQL & "         ,SUM(tb_InvoiceItem.Flo5) AS Charge_Value"
                pstrSQL = pstrSQL & "         ,SUM(tb_InvoiceItem.Flo3) AS Pallet"
                pstrSQL = pstrSQL & "         ,tb_InvoiceItem.Flo4 AS MinimumRate"
                pstrSQL = pstrSQL & " FROM    tb_InvoiceItem INNER JOIN"
                pstrSQL = pstrSQL & "                      svar_Service_Charge ON tb_InvoiceItem.ServiceCharge_Index = svar_Service_Charge.ServiceCharge_Index  INNER JOIN"
                pstrSQL = pstrSQL & "                      svar_ServiceChargeGroup ON tb_InvoiceItem.ServiceChargeGroup_Index = svar_ServiceChargeGroup.ServiceChargeGroup_Index"
                pstrSQL = pstrSQL & " WHERE tb_InvoiceItem.Invoice_Index=@Invoice_Index "
                pstrSQL = pstrSQL & "         AND tb_InvoiceItem.ServiceCharge_Type not in (1) "
                pstrSQL = pstrSQL & " GROUP BY svar_Service_Charge.Description,svar_ServiceChargeGroup.Description,svar_Service_Charge.ServiceCharge_Index,svar_ServiceChargeGroup.ServiceChargeGroup_Index,tb_InvoiceItem.Status,tb_InvoiceItem.Flo4"
                pstrSQL = pstrSQL & " ORDER BY svar_Service_Charge.ServiceCharge_Index"

                Call connectDB()

                ' The 99 mode has no in-memory recalculation. Amounts and charge values are the
                ' raw database sums.
                _dataTable = GetInvoiceDataTable(pstrSQL, pstrInvoice_Index)
            Else
                pstrSQL = " SELECT   tb_InvoiceItem.Status"
                pstrSQL = pstrSQL & "         ,case tb_InvoiceItem.Status when " & pintChargeStatus & " then convert(bit,1) "
                pstrSQL = pstrSQL & "         else convert(bit,0) end  as chkSelect"
                pstrSQL = pstrSQL & "         ,0 as Seq,svar_Service_Charge.ServiceCharge_Index,svar_ServiceChargeGroup.ServiceChargeGroup_Index, tb_InvoiceItem.UnitPrice"
                pstrSQL = pstrSQL & "         ,svar_Service_Charge.Description as ServiceCharge_Desc,svar_ServiceChargeGroup.Description as ServiceChargeGroup_Desc "
                pstrSQL = pstrSQL & "         ,SUM(tb_InvoiceItem.Qty) AS Qty, SUM(tb_InvoiceItem.Weight) AS Weight"
                pstrSQL = pstrSQL & "         ,SUM(tb_InvoiceItem.Volume) AS Volume, SUM(tb_InvoiceItem.Amount) AS Amount"
                pstrSQL = pstrSQL & "         ,SUM(tb_InvoiceItem.Flo5) AS Charge_Value"
                pstrSQL = pstrSQL & "         ,SUM(tb_InvoiceItem.Flo3) AS Pallet"
                pstrSQL = pstrSQL & "         ,tb_InvoiceItem.Flo4 AS MinimumRate"
                pstrSQL = pstrSQL & " FROM    tb_InvoiceItem INNER JOIN"
                pstrSQL = pstrSQL & "                      svar_Service_Charge ON tb_InvoiceItem.ServiceCharge_Index = svar_Service_Charge.ServiceCharge_Index  INNER JOIN"
                pstrSQL = pstrSQL & "                      svar_ServiceChargeGroup ON tb_InvoiceItem.ServiceChargeGroup_Index = svar_ServiceChargeGroup.ServiceChargeGroup_Index"
                pstrSQL = pstrSQL & " WHERE tb_InvoiceItem.Invoice_Index=@Invoice_Index "
                pstrSQL = pstrSQL & "         AND tb_InvoiceItem.ServiceCharge_Type not in (1) "
                pstrSQL = pstrSQL & " GROUP BY tb_InvoiceItem.UnitPrice, svar_Service_Charge.Description,svar_ServiceChargeGroup.Description,svar_Service_Charge.ServiceCharge_Index,svar_ServiceChargeGroup.ServiceChargeGroup_Index,tb_InvoiceItem.Status,tb_InvoiceItem.Flo4"
                pstrSQL = pstrSQL & " ORDER BY svar_Service_Charge.ServiceCharge_Index,tb_InvoiceItem.UnitPrice"

                Call connectDB()
                Dim dtGroupOtherCharge As DataTable
                dtGroupOtherCharge = New DataTable
                ' These grouped rows are the output. The detail query below adds Memo_Date to the
                ' grouping and supplies the recalculated figures.
                dtGroupOtherCharge = GetInvoiceDataTable(pstrSQL, pstrInvoice_Index)

                pstrSQL = " SELECT   tb_InvoiceItem.Status,case tb_InvoiceItem.Status "
                pstrSQL = pstrSQL & "         when " & pintChargeStatus & " then convert(bit,1) "
                pstrSQL = pstrSQL & "         else convert(bit,0) end  as chkSelect"
                pstrSQL = pstrSQL & "         ,0 as Seq,svar_Service_Charge.ServiceCharge_Index,svar_ServiceChargeGroup.ServiceChargeGroup_Index"
                pstrSQL = pstrSQL & "         ,svar_Service_Charge.Description as ServiceCharge_Desc,svar_ServiceChargeGroup.Description as ServiceChargeGroup_Desc, tb_InvoiceItem.UnitPrice "
                pstrSQL = pstrSQL & "         ,SUM(tb_InvoiceItem.Qty) AS Qty, SUM(tb_InvoiceItem.Weight) AS Weight"
                pstrSQL = pstrSQL & "         ,SUM(tb_InvoiceItem.Volume) AS Volume, SUM(tb_InvoiceItem.Amount) AS Amount"
                pstrSQL = pstrSQL & "         ,SUM(tb_InvoiceItem.Flo5) AS Charge_Value"
                pstrSQL = pstrSQL & "         ,SUM(tb_InvoiceItem.Flo3) AS Pallet"
                pstrSQL = pstrSQL & "         ,tb_InvoiceItem.Flo4 AS MinimumRate"

                pstrSQL = pstrSQL & "         ,dbo.tb_MemoHeader.Memo_Date"

                pstrSQL = pstrSQL & " FROM    tb_InvoiceItem INNER JOIN"
                pstrSQL = pstrSQL & "                      svar_Service_Charge ON tb_InvoiceItem.ServiceCharge_Index = svar_Service_Charge.ServiceCharge_Index  INNER JOIN"
                pstrSQL = pstrSQL & "                      svar_ServiceChargeGroup ON tb_InvoiceItem.ServiceChargeGroup_Index = svar_ServiceChargeGroup.ServiceChargeGroup_Index"

                ' The left join keeps items without a memo. Their Memo_Date is NULL, so the loop
                ' below leaves them untouched.
                pstrSQL = pstrSQL & "           LEFT Outer join            dbo.tb_MemoHeader ON dbo.tb_InvoiceItem.Memo_Index =  dbo.tb_MemoHeader.Memo_Index"

                pstrSQL = pstrSQL & " WHERE tb_InvoiceItem.Invoice_Index=@Invoice_Index "
                pstrSQL = pstrSQL & "         AND tb_InvoiceItem.ServiceCharge_Type not in (1) "
                pstrSQL = pstrSQL & " GROUP BY tb_InvoiceItem.UnitPrice, svar_Service_Charge.Description,svar_ServiceChargeGroup.Description,svar_Service_Charge.ServiceCharge_Index,svar_ServiceChargeGroup.ServiceChargeGroup_Index,tb_InvoiceItem.Status,tb_InvoiceItem.Flo4"

                ' Grouping by memo date splits one charge/group/price into one row per memo date.
                ' Compute later adds them back together.
                pstrSQL = pstrSQL & "         ,dbo.tb_MemoHeader.Memo_Date"

                pstrSQL = pstrSQL & " ORDER BY svar_Service_Charge.ServiceCharge_Index,tb_InvoiceItem.UnitPrice"

                Call connectDB()

                Dim dt As New DataTable
                dt = GetInvoiceDataTable(pstrSQL, pstrInvoice_Index)

                Dim objSearch As New svar_Handling
                Dim dtHandler As New DataTable
                Dim pstrFilter_serviceCharge_handler As String = ""
                ' Only memo-dated rows are recalculated. The handling lookup runs once per such
                ' row, without caching.
                For Each row As DataRow In dt.Rows
                    If Not row("Memo_Date").ToString = "" Then
                        pstrFilter_serviceCharge_handler = " and ServiceChargeGroup_index ='" & row("ServiceChargeGroup_Index").ToString & "'"
                        objSearch.getServiceHandling(pstrFilter_serviceCharge_handler)
                        dtHandler = objSearch.DataTable
                        ' With no handling row the unit index is empty, no branch matches, and
                        ' Charge_Value keeps the summed database value.
                        Dim pstrServiceFee_index As String = If(dtHandler.Rows.Count > 0, dtHandler.Rows(0)("ServiceFee_Unit_Index").ToString, "")
                        If pstrServiceFee_index = "1" Then
                            row("Charge_Value") = row("Qty")
                        ElseIf pstrServiceFee_index = "2" Then
                            row("Charge_Value") = row("Weight")
                        ElseIf pstrServiceFee_index = "3" Then
                            row("Charge_Value") = row("Volume")
                        ElseIf pstrServiceFee_index = "4" Then
                            ' Unit 4 takes the larger of Weight/1000 and Volume. Example: Weight
                            ' 2500 and Volume 1.8 give 2.5 ≥ 1.8, so Charge_Value = 2.5.
                            If (row("Weight") / 1000) >= row("Volume") Then
                                row("Charge_Value") = (row("Weight") / 1000)
                            Else
                                row("Charge_Value") = row("Volume")
                            End If
                        ElseIf pstrServiceFee_index = "9" Then
                            row("Charge_Value") = row("Pallet")
                        End If
                        row("Charge_Value") = FormatNumber(row("Charge_Value"), 4) 'ฟังชั่น Charge จาก SUM
                        ' The amount is computed from the already-rounded charge value, so it is
                        ' rounded twice in sequence.
                        row("Amount") = FormatNumber(row("Charge_Value") * row("UnitPrice"), 2)
                    End If
                Next


                Dim ii As Integer = 0
                Dim pstrFilter As String = ""
                For Each rowSum As DataRow In dtGroupOtherCharge.Rows
                    ' Unlike getGroupServiceCharge_Invoice_New, this filter also matches the
                    ' charge index. Status is not part of the filter, so detail rows of the same
                    ' charge, group and price in other statuses are summed too.
                    pstrFilter = "ServiceCharge_Index='" & rowSum("ServiceCharge_Index").ToString & _
                                    "' AND ServiceChargeGroup_Index='" & rowSum("ServiceChargeGroup_Index").ToString & _
                                    "' AND UnitPrice='" & rowSum("UnitPrice").ToString & "'"
                    ' dr(0) is read without a length check. Each grouped row has at least one
                    ' detail row because both queries share joins and WHERE and the detail query
                    ' only adds Memo_Date to the grouping. Changes to either query must keep this
                    ' true.
                    dr = dt.Select(pstrFilter)
                    ' Only the first matching detail row's memo date decides. If it is blank, the
                    ' group keeps its database sums even when later matches are memo-dated.
                    If Not dr(0)("Memo_Date").ToString = "" Then

                        rowSum("Qty") = dt.Compute("SUM(Qty)", pstrFilter)
                        rowSum("Weight") = dt.Compute("SUM(Weight)", pstrFilter)
                        rowSum("Volume") = dt.Compute("SUM(Volume)", pstrFilter)
                        rowSum("Pallet") = dt.Compute("SUM(Pallet)", pstrFilter)
                        rowSum("Charge_Value") = dt.Compute("SUM(Charge_Value)", pstrFilter)
                        ' FormatNumber with -1 uses the regional default number of decimal places.
                        rowSum("Amount") = FormatNumber(rowSum("Charge_Value") * rowSum("UnitPrice"), -1)

                        ' The amount is raised to MinimumRate (Flo4) from the first detail row.
                        ' Example: 40 against a minimum of 60 becomes 60.
                        If rowSum("Amount") < dr(0)("MinimumRate") Then
                            rowSum("Amount") = dr(0)("MinimumRate")
                        End If
                    End If
                    ii += 1
                Next
                _dataTable = dtGroupOtherCharge
            End If

        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Sets the same status on every invoice item and every other-charge row of one invoice and
    ''' service charge group. It runs two UPDATE statements one after another on the shared command.
    ''' </summary>
    Public Sub UPDATE_INVOICEITEM_CHARGESTATUS(ByVal pstrInvoice_Index As String, ByVal pstrServiceChargeGroup_Index As String, ByVal pintStatus As Integer)
        Dim pstrSQL As String = ""
        Try
            pstrSQL = " UPDATE tb_InvoiceItem"
            pstrSQL = pstrSQL & " SET Status=@Status"
            pstrSQL = pstrSQL & " WHERE ServiceChargeGroup_Index=@ServiceChargeGroup_Index"
            pstrSQL = pstrSQL & " AND Invoice_Index=@Invoice_Index"
            ' The parameter list is cleared and rebuilt before each statement because the same
            ' SQLServerCommand is reused. Index values are sent as VarChar(13).
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Invoice_Index", SqlDbType.VarChar, 13).Value = pstrInvoice_Index
                .Add("@ServiceChargeGroup_Index", SqlDbType.VarChar, 13).Value = pstrServiceChargeGroup_Index
                .Add("@Status", SqlDbType.Int, 10).Value = pintStatus
            End With
            ' The SQL text, command type and execution type must be set before EXEC_Command runs.
            SetSQLString = pstrSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.EXEC_Command
            Call connectDB()
            Call EXEC_Command()

            pstrSQL = " UPDATE tb_InvoiceOtherCharge"
            pstrSQL = pstrSQL & " SET Status=@Status"
            pstrSQL = pstrSQL & " WHERE ServiceChargeGroup_Index=@ServiceChargeGroup_Index"
            pstrSQL = pstrSQL & " AND Invoice_Index=@Invoice_Index"
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Invoice_Index", SqlDbType.VarChar, 13).Value = pstrInvoice_Index
                .Add("@ServiceChargeGroup_Index", SqlDbType.VarChar, 13).Value = pstrServiceChargeGroup_Index
                .Add("@Status", SqlDbType.Int, 10).Value = pintStatus
            End With
            SetSQLString = pstrSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.EXEC_Command
            Call connectDB()
            Call EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            ' Clearing _dataTable means the DataTable property returns Nothing until a grouping
            ' method is called again.
            _dataTable = Nothing
            Call disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Builds draft debit note rows for one or more comma-separated invoices. First it merges
    ''' per-invoice discount plus deposit totals and Str10 references into one header row. Then it
    ''' reads the view grouped by company, customer, charge, group, price and invoice number. Each
    ''' row is stamped with the header values, and its quantities and amounts are recomputed from
    ''' getDataReport_Invoice rows with the same group and unit price.
    ''' </summary>
    Public Function getReport_DraftDebitNote(ByVal pstrInvoice_Index As String) As DataTable
        Dim pstrSQL As String = " "
        Dim dr() As DataRow
        Dim dr_Summ As DataRow
        Dim dt As DataTable
        Dim ii As Integer
        Dim pstrFilter As String
        Dim rowCharge As DataRow
        Dim rowsOtherCharge() As DataRow
        Dim _Amount, _Charge_Value As Double
        Dim rowSum As DataRow
        Dim objSearch As Report_Customize_Invoice
        Try
            pstrSQL = " SELECT  (sum(Discount_Amt)+sum(Deposit_Amt)) as Discount_Amt,Str10"
            pstrSQL = pstrSQL & " FROM    tb_Invoice"
            pstrSQL = pstrSQL & " WHERE Invoice_Index in  (@Invoice_List)"
            pstrSQL = pstrSQL & " GROUP BY Invoice_Index,Str10"
            ' HAVING drops invoices whose discount plus deposit is not above zero. They contribute
            ' neither amount nor reference.
            pstrSQL = pstrSQL & "  HAVING (sum(Discount_Amt)+sum(Deposit_Amt)) > 0"
            Call connectDB()
            Dim dtTb_Invoice As DataTable
            dtTb_Invoice = New DataTable
            dtTb_Invoice = GetInvoiceListDataTable(pstrSQL, pstrInvoice_Index)

            Dim dtTempHeader As DataTable = New DataTable
            dtTempHeader.Columns.Add("Discount_Amt", GetType(Double))
            dtTempHeader.Columns.Add("Str10", GetType(String))
            dr_Summ = dtTempHeader.NewRow
            Dim iii As Integer = 0
            For Each rowInvoice As DataRow In dtTb_Invoice.Rows
                ' The first invoice's values are copied and later ones are added. Example: (100,
                ' "A"), (50, ""), (25, "C") give 175 and "A, C", because empty references are
                ' skipped after the first.
                If iii = 0 Then
                    dr_Summ("Discount_Amt") = rowInvoice("Discount_Amt")
                    dr_Summ("Str10") = rowInvoice("Str10")
                Else
                    dr_Summ("Discount_Amt") += rowInvoice("Discount_Amt")
                    If Not rowInvoice("Str10").ToString = "" Then
                        dr_Summ("Str10") = dr_Summ("Str10") & ", " & rowInvoice("Str10")
                    End If
                End If
                iii += 1
            Next
            ' The header row is added even when no invoice qualified. Rows(0) below therefore
            ' always exists, though its values are then DBNull.
            dtTempHeader.Rows.Add(dr_Summ)

            dt = New DataTable
            ' The detail list is read through a separate instance, whose Finally disconnects that
            ' instance. This instance reconnects before its next query.
            objSearch = New Report_Customize_Invoice
            dt = objSearch.getDataReport_Invoice(pstrInvoice_Index)
            ii = 0
            pstrFilter = ""
            ' Ref_No1 is an empty varchar(1000) placeholder filled in memory from the merged
            ' references. The summed Discount_Amt is replaced by the header total on every row.
            pstrSQL = " SELECT    Max(Invoice_Date) as  Invoice_Date,convert(varchar(1000),'') as Ref_No1"
            pstrSQL = pstrSQL & "         ,Company_Name, Customer_Name, ServiceCharge_Index, Service_Charge_desc, ServiceChargeGroup_Index,  ServiceChargeGroup_desc"
            pstrSQL = pstrSQL & "         ,sum(Qty) as Qty, sum(Weight) as Weight, sum(Volume) as Volume, sum(Pallet) as Pallet,sum(Charge_Value) as Charge_Value"
            pstrSQL = pstrSQL & "         ,sum(Amount) as Amount, sum(AmountItem) as AmountItem,sum(Discount_Amt) as Discount_Amt"
            pstrSQL = pstrSQL & "         ,UnitPrice,Invoice_No "
            pstrSQL = pstrSQL & " FROM    VIEW_RPT_InvoiceDraftDebitNote"
            pstrSQL = pstrSQL & " WHERE  Invoice_Index in  (@Invoice_List)"
            pstrSQL = pstrSQL & " GROUP BY Company_Name, Customer_Name, ServiceCharge_Index, Service_Charge_desc, ServiceChargeGroup_Index,  ServiceChargeGroup_desc"
            pstrSQL = pstrSQL & "         ,UnitPrice,Invoice_No "
            Call connectDB()
            Dim dtTemp As DataTable
            dtTemp = New DataTable
            dtTemp = GetInvoiceListDataTable(pstrSQL, pstrInvoice_Index)

            ii = 0
            pstrFilter = ""
            For Each rowSum In dtTemp.Rows
                rowSum("Discount_Amt") = dtTempHeader.Rows(0)("Discount_Amt")
                rowSum("Ref_No1") = dtTempHeader.Rows(0)("Str10")
                ' UnitPrice is appended unquoted, so the filter compares it as a number. The
                ' filter has no charge, invoice or company key, so every view row with the same
                ' group and price gets the same totals.
                pstrFilter = "ServiceChargeGroup_Index='" & rowSum("ServiceChargeGroup_Index").ToString & _
                                "' AND UnitPrice=" & rowSum("UnitPrice")

                dr = dt.Select(pstrFilter)
                If dr.Length > 0 Then
                    rowSum("Qty") = dt.Compute("SUM(Qty)", pstrFilter)
                    rowSum("Weight") = dt.Compute("SUM(Weight)", pstrFilter)
                    rowSum("Volume") = dt.Compute("SUM(Volume)", pstrFilter)
                    rowSum("Pallet") = dt.Compute("SUM(Pallet)", pstrFilter)
                    rowSum("Charge_Value") = dt.Compute("SUM(Charge_Value)", pstrFilter)

                    'หา Amount
                    rowsOtherCharge = dt.Select(pstrFilter)
                    _Amount = 0
                    _Charge_Value = 0
                    For Each rowCharge In rowsOtherCharge
                        _Charge_Value += rowCharge("Charge_Value")
                        ' Each row's product is rounded to 2 decimals before it is added.
                        ' getGroupServiceCharge_Invoice_New rounds only the final total, so the
                        ' two can differ by cents.
                        _Amount += FormatNumber(rowCharge("Charge_Value") * rowCharge("UnitPrice"), 2)
                        If (rowCharge("Charge_Value") * rowCharge("UnitPrice")) = 0 Then
                            _Amount += rowCharge("Amount")
                        End If
                    Next
                    rowSum("Charge_Value") = FormatNumber(_Charge_Value, 4)
                    rowSum("Amount") = FormatNumber(_Amount, 2)
                    If rowSum("Amount") < dr(0)("MinimumCharge") Then
                        ' The minimum from the first matching detail row replaces the amount
                        ' without the 2-decimal formatting used just above.
                        rowSum("Amount") = dr(0)("MinimumCharge")
                    End If
                End If
                ii += 1
            Next
            _dataTable = dtTemp
            Return Me._dataTable
        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' For one invoice, returns the other-charge view rows with quantities, charge values and
    ''' amounts recomputed from the invoice items of the same charge, group, unit price and
    ''' transaction date. Charge values follow the group's handling unit. The view's AmountItem is
    ''' used when nothing matches or the charge value is zero, and the minimum rate is applied last.
    ''' </summary>
    Public Function Report_OtherCharge(ByVal pstrInvoice_Index As String) As DataSet
        Dim pstrSQL As String = ""
        Call connectDB()
        Try
            Dim dr() As DataRow
            pstrSQL = " SELECT  *"
            pstrSQL = pstrSQL & " FROM VIEW_RPT_InvoiceOtherCharge "
            pstrSQL = pstrSQL & " WHERE  Invoice_Index=@Invoice_Index"
            With SQLServerCommand
                .Connection = Connection
                .CommandText = pstrSQL
                .Parameters.Clear()
                .Parameters.Add("@Invoice_Index", SqlDbType.VarChar).Value = If(pstrInvoice_Index, "")
            End With
            DataAdapter.SelectCommand = SQLServerCommand
            DS = New DataSet("dsInvoiceOtherCharge")
            DataAdapter.Fill(DS, "VIEW_RPT_InvoiceOtherCharge")


            pstrSQL = " SELECT   tb_InvoiceItem.Status"
            pstrSQL = pstrSQL & "         ,0 as Seq,svar_Service_Charge.ServiceCharge_Index,svar_ServiceChargeGroup.ServiceChargeGroup_Index"
            pstrSQL = pstrSQL & "         ,svar_Service_Charge.Description as ServiceCharge_Desc,svar_ServiceChargeGroup.Description as ServiceChargeGroup_Desc, tb_InvoiceItem.UnitPrice "
            pstrSQL = pstrSQL & "         ,SUM(tb_InvoiceItem.Qty) AS Qty, SUM(tb_InvoiceItem.Weight) AS Weight"
            pstrSQL = pstrSQL & "         ,SUM(tb_InvoiceItem.Volume) AS Volume, SUM(tb_InvoiceItem.Amount) AS Amount"
            pstrSQL = pstrSQL & "         ,SUM(tb_InvoiceItem.Flo5) AS Charge_Value"
            pstrSQL = pstrSQL & "         ,SUM(tb_InvoiceItem.Flo3) AS Pallet"
            pstrSQL = pstrSQL & "         ,tb_InvoiceItem.Flo4 AS MinimumRate"
            pstrSQL = pstrSQL & "         ,SUM(tb_InvoiceItem.Flo2) AS RT"
            ' Items without a memo date take the invoice date. The date is part of the grouping so
            ' that each view row can be matched per date.
            pstrSQL = pstrSQL & "         ,CASE isnull(dbo.tb_MemoHeader.Memo_Date, '') WHEN '' THEN Invoice_date ELSE dbo.tb_MemoHeader.Memo_Date END AS Transaction_Date"
            pstrSQL = pstrSQL & " FROM    tb_InvoiceItem INNER JOIN"
            pstrSQL = pstrSQL & "                      dbo.tb_Invoice ON dbo.tb_InvoiceItem.Invoice_Index = dbo.tb_Invoice.Invoice_Index LEFT OUTER JOIN"
            pstrSQL = pstrSQL & "                      svar_Service_Charge ON tb_InvoiceItem.ServiceCharge_Index = svar_Service_Charge.ServiceCharge_Index  INNER JOIN"
            pstrSQL = pstrSQL & "                      svar_ServiceChargeGroup ON tb_InvoiceItem.ServiceChargeGroup_Index = svar_ServiceChargeGroup.ServiceChargeGroup_Index"

            pstrSQL = pstrSQL & "           LEFT Outer join            dbo.tb_MemoHeader ON dbo.tb_InvoiceItem.Memo_Index =  dbo.tb_MemoHeader.Memo_Index"

            pstrSQL = pstrSQL & " WHERE  dbo.tb_Invoice.Invoice_Index=@Invoice_Index"
            pstrSQL = pstrSQL & " GROUP BY tb_InvoiceItem.UnitPrice, svar_Service_Charge.Description,svar_ServiceChargeGroup.Description,svar_Service_Charge.ServiceCharge_Index,svar_ServiceChargeGroup.ServiceChargeGroup_Index,tb_InvoiceItem.Status,tb_InvoiceItem.Flo4"
            pstrSQL = pstrSQL & "         ,CASE isnull(dbo.tb_MemoHeader.Memo_Date, '') WHEN '' THEN Invoice_date ELSE dbo.tb_MemoHeader.Memo_Date END"

            pstrSQL = pstrSQL & " ORDER BY svar_Service_Charge.ServiceCharge_Index,tb_InvoiceItem.UnitPrice"
            Call connectDB()

            Dim dt As New DataTable
            dt = GetInvoiceDataTable(pstrSQL, pstrInvoice_Index)

            Dim objSearch As New svar_Handling
            Dim dtHandler As New DataTable
            Dim pstrFilter_serviceCharge_handler As String = ""
            For Each row As DataRow In dt.Rows
                ' Transaction_Date is blank only when both the memo date and the invoice date are
                ' missing, so nearly every row is recalculated.
                If Not row("Transaction_Date").ToString = "" Then
                    pstrFilter_serviceCharge_handler = " and ServiceChargeGroup_index ='" & row("ServiceChargeGroup_Index").ToString & "'"
                    objSearch.getServiceHandling(pstrFilter_serviceCharge_handler)
                    dtHandler = objSearch.DataTable
                    ' The summed Flo5 value is kept so it can be restored if the unit-based value
                    ' below turns out to be zero.
                    Dim pdblCharge_Value As Double = row("Charge_Value")
                    Dim pstrServiceFee_index As String
                    If dtHandler.Rows.Count > 0 Then
                        pstrServiceFee_index = dtHandler.Rows(0)("ServiceFee_Unit_Index").ToString
                        If pstrServiceFee_index = "1" Then
                            row("Charge_Value") = row("Qty")
                        ElseIf pstrServiceFee_index = "2" Then
                            row("Charge_Value") = row("Weight")
                        ElseIf pstrServiceFee_index = "3" Then
                            row("Charge_Value") = row("Volume")
                        ElseIf pstrServiceFee_index = "4" Then
                            ' Unlike getGroupServiceCharge_Invoice, unit 4 here takes the summed
                            ' RT (Flo2) column rather than comparing weight and volume.
                            row("Charge_Value") = row("RT")
                        ElseIf pstrServiceFee_index = "9" Then
                            row("Charge_Value") = row("Pallet")
                        End If
                    End If
                    ' Example: unit 1 with Qty 0 restores the original Flo5 sum instead of pricing
                    ' at zero.
                    If row("Charge_Value") = 0 Then
                        row("Charge_Value") = pdblCharge_Value
                    End If
                    row("Charge_Value") = FormatNumber(row("Charge_Value"), 4)
                    row("Amount") = FormatNumber(row("Charge_Value") * row("UnitPrice"), 2)
                End If
            Next




            Dim i As Integer = 0
            Dim pstrFilter As String = ""
            For Each rowOther As DataRow In DS.Tables("VIEW_RPT_InvoiceOtherCharge").Rows
                ' Matching also requires the same transaction date, so each view row only collects
                ' item rows from its own date.
                pstrFilter = "ServiceCharge_Index='" & rowOther("ServiceCharge_Index").ToString & _
                "' AND ServiceChargeGroup_Index='" & rowOther("ServiceChargeGroup_Index").ToString & _
                "' AND UnitPrice='" & rowOther("UnitPrice").ToString & _
                "' AND Transaction_Date = '" & rowOther("Transaction_Date") & "'"
                dr = dt.Select(pstrFilter)
                If dr.Length > 0 Then

                    If Not dr(0)("Transaction_Date").ToString = "" Then
                        rowOther("Qty") = dt.Compute("SUM(Qty)", pstrFilter)
                        rowOther("Weight") = dt.Compute("SUM(Weight)", pstrFilter)
                        rowOther("Volume") = dt.Compute("SUM(Volume)", pstrFilter)
                        rowOther("Pallet") = dt.Compute("SUM(Pallet)", pstrFilter)
                        rowOther("RT") = dt.Compute("SUM(RT)", pstrFilter)
                        rowOther("Charge_Value") = dt.Compute("SUM(Charge_Value)", pstrFilter)
                        ' FormatNumber with -1 uses the regional default number of decimal places.
                        rowOther("Amount") = FormatNumber(rowOther("Charge_Value") * rowOther("UnitPrice"), -1)
                        ' A zero charge value falls back to the view's AmountItem instead of a
                        ' zero amount.
                        If rowOther("Charge_Value") = 0 Then
                            rowOther("Amount") = rowOther("AmountItem")
                        End If

                        ' The minimum is applied after the AmountItem fallback, so even a fallback
                        ' amount is raised to MinimumRate.
                        If rowOther("Amount") < dr(0)("MinimumRate") Then
                            rowOther("Amount") = dr(0)("MinimumRate")
                        End If
                    Else
                        rowOther("Amount") = rowOther("AmountItem")
                    End If
                Else
                    ' When no item row matches, the view's own AmountItem is used unchanged.
                    rowOther("Amount") = rowOther("AmountItem")
                End If
                i += 1
            Next
            ' The view rows are modified only in memory. Nothing is written back to the database.
            Return DS
        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Reads the update view for one invoice. pstrWhere is appended as raw SQL after the invoice
    ''' condition, so it must be empty or start with " AND". The DataSet and table carry the same
    ''' names as in Report_OtherCharge.
    ''' </summary>
    Public Function Report_OtherCharge_Update(ByVal pstrInvoice_Index As String, Optional ByVal pstrWhere As String = "") As DataSet
        Dim pstrSQL As String = ""
        Call connectDB()
        Try
            pstrSQL = " SELECT  *"
            pstrSQL = pstrSQL & " FROM VIEW_RPT_InvoiceOtherCharge_Update "
            pstrSQL = pstrSQL & " WHERE  Invoice_Index=@Invoice_Index" & pstrWhere
            With SQLServerCommand
                .Connection = Connection
                .CommandText = pstrSQL
                .Parameters.Clear()
                .Parameters.Add("@Invoice_Index", SqlDbType.VarChar).Value = If(pstrInvoice_Index, "")
            End With
            DataAdapter.SelectCommand = SQLServerCommand
            DS = New DataSet("dsInvoiceOtherCharge")
            DataAdapter.Fill(DS, "VIEW_RPT_InvoiceOtherCharge")
            Return DS
        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Function

    Private Function GetInvoiceDataTable(ByVal pstrSQL As String, ByVal pstrInvoice_Index As String) As DataTable
        Dim dtResult As New DataTable
        With SQLServerCommand
            .Connection = Connection
            .CommandText = pstrSQL
            .Parameters.Clear()
            .Parameters.Add("@Invoice_Index", SqlDbType.VarChar).Value = If(pstrInvoice_Index, "")
        End With
        DataAdapter.SelectCommand = SQLServerCommand
        DataAdapter.Fill(dtResult)
        Return dtResult
    End Function

    Private Function GetInvoiceListDataTable(ByVal pstrSQL As String, ByVal pstrInvoice_Index As String) As DataTable
        Dim dtResult As New DataTable
        Dim pstrNames As New List(Of String)
        SQLServerCommand.Parameters.Clear()
        ' Splitting an empty or Nothing list yields one empty item, so the IN list always has at
        ' least one parameter.
        For Each pstrItem As String In If(pstrInvoice_Index, "").Split(","c)
            Dim pstrName As String = "@Invoice_Index" & pstrNames.Count
            ' Spaces and surrounding single quotes are stripped, so both quoted and unquoted lists
            ' produce the same values.
            SQLServerCommand.Parameters.Add(pstrName, SqlDbType.VarChar, 100).Value = pstrItem.Trim().Trim("'"c)
            pstrNames.Add(pstrName)
        Next
        With SQLServerCommand
            .Connection = Connection
            ' Replace substitutes every occurrence of the placeholder, which queries that use
            ' @Invoice_List twice depend on.
            .CommandText = pstrSQL.Replace("@Invoice_List", String.Join(",", pstrNames.ToArray()))
        End With
        DataAdapter.SelectCommand = SQLServerCommand
        DataAdapter.Fill(dtResult)
        Return dtResult
    End Function
End Class
