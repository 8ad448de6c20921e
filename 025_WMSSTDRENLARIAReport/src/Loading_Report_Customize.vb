' Builds the data sets behind invoice reports from SQL Server through the inherited
' DBType_SQLServer helpers, and sets item status for each charge group. getReport_DraftDebitNote
' runs three queries of its own and calls getDataReport_Invoice. It then merges discount,
' reference numbers, carton count and per-group charge totals into rows from
' VIEW_RPT_InvoiceDraftDebitNote. Every method shares the inherited SQLServerCommand, so its
' Parameters collection is cleared and refilled before each statement; InvoiceIndexList does that
' clearing for the multi-invoice queries. Each public method disconnects in a Finally except
' getDataReport_Invoice, which has none of its own.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports System.Drawing.Printing
Public Class Loading_Report_Customize
    Inherits WMS_STD_Formula.DBType_SQLServer

#Region "Member"
#End Region

#Region "Properties"
#End Region

#Region "Constructor"
#End Region

#Region "Method"
    '-------------ใบวางบิล  Tab Condition
    '------------------------------------------------------------------------
    '* Create date      : 14/9/2007   
    '* Update date      : 18/2/2008
    '* Update date      : 19/2/2008
    '* Description      : เรียกรายงาน ใบวางบิล  Tab Condition
    Public Function getReport_DraftDebitNote(ByVal pstrInvoice_Index As String) As DataSet
        ' pstrInvoice_Index may list several invoices separated by commas, quoted or not. Every
        ' query here turns that list into the same @Invoice_Index0, @Invoice_Index1 and further
        ' parameters through InvoiceIndexList.
        Dim strSQL As String = " "
        Try
            'จัดรูป Discount_Amt
            strSQL = " SELECT  (sum(Discount_Amt)+sum(Deposit_Amt)) as Discount_Amt,Str10"
            strSQL += " FROM    tb_Invoice"
            ' InvoiceIndexList runs while the string is built, so the parameters exist before
            ' SetSQLString and EXEC_DataAdapter use the command. The HAVING clause drops invoices
            ' whose discount plus deposit is zero or less.
            strSQL += " WHERE Invoice_Index in  (" & InvoiceIndexList(pstrInvoice_Index) & ")"
            strSQL += " GROUP BY Invoice_Index,Str10"
            strSQL += "  HAVING (sum(Discount_Amt)+sum(Deposit_Amt)) > 0"
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            Dim dtInvoiceDiscountAmt As New DataTable
            dtInvoiceDiscountAmt = Me.GetDataTable
            Dim dtDiscountAmt As New DataTable
            dtDiscountAmt.Columns.Add("Discount_Amt", GetType(Double))
            dtDiscountAmt.Columns.Add("Str10", GetType(String))
            ' All invoice rows are folded into one row. The first row's values are copied; each
            ' later row adds its Discount_Amt and appends a non-empty Str10 after a comma. Rows
            ' (100,"A"), (50,""), (25,"C") give 175 and "A, C". If the first Str10 is empty, rows
            ' (100,""), (25,"C") give ", C".
            Dim drNewrow As DataRow = dtDiscountAmt.NewRow
            Dim intloop As Integer = 0
            For Each drInvoice As DataRow In dtInvoiceDiscountAmt.Rows
                If intloop = 0 Then
                    drNewrow("Discount_Amt") = drInvoice("Discount_Amt")
                    drNewrow("Str10") = drInvoice("Str10")
                Else
                    drNewrow("Discount_Amt") = drNewrow("Discount_Amt") + drInvoice("Discount_Amt")
                    If drInvoice("Str10").ToString <> "" Then
                        drNewrow("Str10") = drNewrow("Str10") & ", " & drInvoice("Str10")
                    End If

                End If
                intloop += 1
            Next
            ' The row is added even when the query returned nothing, so Rows(0) always exists
            ' below. In that case it holds DBNull in both columns, and every report row receives
            ' those DBNulls.
            dtDiscountAmt.Rows.Add(drNewrow)

            'หา จำนวน Qty (ลังกระดาษ) ของค่าอื่นๆ เพื่อเอามาคูณ billing detail บรรทัดแรก
            strSQL = " SELECT  sum(isnull(Flo5,0)) as Flo5"
            ' Without GROUP BY this aggregate returns exactly one row, so dtCartonCount.Rows(0)
            ' exists below. ISNULL only replaces null Flo5 values row by row; with no matching
            ' invoices the sum itself is NULL.
            strSQL += " FROM    tb_Invoice"
            strSQL += " WHERE Invoice_Index in  (" & InvoiceIndexList(pstrInvoice_Index) & ")"
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            Dim dtCartonCount As New DataTable
            dtCartonCount = Me.GetDataTable


            'Billing
            Dim dtInvoice As New DataTable
            ' Detail lines of both storage and other charges for the listed invoices, used below
            ' as the source of per-group totals.
            dtInvoice = getDataReport_Invoice(pstrInvoice_Index)
            Dim intCountRow As Integer = 0
            Dim strFilter As String = ""


            ' Ref_No1 is an empty varchar(1000) column that reserves room for the joined Str10
            ' list written in later. Invoice_Date is the latest date within each group.
            strSQL = " SELECT    Max(Invoice_Date) as  Invoice_Date,convert(varchar(1000),'') as Ref_No1"
            strSQL += "         ,Company_Name, Customer_Name, ServiceCharge_Index, Service_Charge_desc, ServiceChargeGroup_Index,  ServiceChargeGroup_desc"
            strSQL += "         ,sum(Qty) as Qty, sum(Weight) as Weight, sum(Volume) as Volume, sum(Pallet) as Pallet,sum(Charge_Value) as Charge_Value"
            strSQL += "         ,sum(Amount) as Amount, sum(AmountItem) as AmountItem,sum(Discount_Amt) as Discount_Amt"
            strSQL += "         ,UnitPrice "
            strSQL += " FROM    VIEW_RPT_InvoiceDraftDebitNote"
            strSQL += " WHERE  Invoice_Index in  (" & InvoiceIndexList(pstrInvoice_Index) & ")"
            strSQL += " GROUP BY Company_Name, Customer_Name, ServiceCharge_Index, Service_Charge_desc, ServiceChargeGroup_Index,  ServiceChargeGroup_desc"
            strSQL += "         ,UnitPrice "

            SetSQLString = strSQL

            connectDB()
            EXEC_DataAdapter()
            Dim dtReportTemp As New DataTable
            dtReportTemp = Me.GetDataTable
            ' The query does not select MinimumRate, so the column is added here to carry the
            ' carton count taken from the Flo5 total.
            If dtReportTemp.Columns.Contains("MinimumRate") = False Then
                dtReportTemp.Columns.Add("MinimumRate", GetType(Double))
            End If
            
            intCountRow = 0
            strFilter = ""
            ' Every report row gets the same folded discount, reference list and carton count.
            ' Only rows whose group and UnitPrice match detail lines also get their quantities and
            ' amounts replaced; the others keep the view's values.
            For Each drNewAll As DataRow In dtReportTemp.Rows
                drNewAll("Discount_Amt") = dtDiscountAmt.Rows(0)("Discount_Amt")
                drNewAll("Ref_No1") = dtDiscountAmt.Rows(0)("Str10")
                drNewAll("MinimumRate") = dtCartonCount.Rows(0)("Flo5")
                ' The group index is quoted as text while UnitPrice is placed unquoted as a
                ' number. The same filter drives Select and each Compute.
                strFilter = "ServiceChargeGroup_Index='" & drNewAll("ServiceChargeGroup_Index").ToString & "' AND UnitPrice=" & drNewAll("UnitPrice")
                Dim drServiceCharge As DataRow() = dtInvoice.Select(strFilter)
                If drServiceCharge.Length > 0 Then
                    drNewAll("Qty") = dtInvoice.Compute("SUM(Qty)", strFilter)
                    drNewAll("Weight") = dtInvoice.Compute("SUM(Weight)", strFilter)
                    drNewAll("Volume") = dtInvoice.Compute("SUM(Volume)", strFilter)
                    drNewAll("Pallet") = dtInvoice.Compute("SUM(Pallet)", strFilter)
                    drNewAll("Charge_Value") = dtInvoice.Compute("SUM(Charge_Value)", strFilter)
                    '------------เอา ค่า tariff ไปคุณด้วยค่าอื่นๆ -------------
                    'Charge_Value = Qty(กระเป๋า หรือของอื่นๆ) (ไม่ใช้ Weight เพราะจะคูณเพี้ยน) 
                    'Amount = Charge_Value * tariff (หรือคิดยกก้อนถ้าน้อยกว่าค่าอัตโรยกก้อน)
                    Dim drReportService() As DataRow = dtInvoice.Select(strFilter)
                    Dim decRefAmount As Double = 0
                    Dim decRefCharge_value As Double = 0
                    ' Amount is rebuilt from the detail lines as Charge_Value times UnitPrice,
                    ' falling back to a line's stored Amount when that product is zero. Lines
                    ' (Charge_Value 10, UnitPrice 5) and (0, 5, Amount 30) give Charge_Value 10
                    ' and Amount 50 + 30 = 80.
                    For Each drIn As DataRow In drReportService
                        decRefCharge_value += drIn("Charge_Value")
                        decRefAmount += (drIn("Charge_Value") * drIn("UnitPrice"))
                        If (drIn("Charge_Value") * drIn("UnitPrice")) = 0 Then
                            decRefAmount += drIn("Amount")
                        End If
                    Next
                    ' FormatNumber rounds the totals to 4 and 2 decimal places and returns them as
                    ' text before they are stored.
                    drNewAll("Charge_Value") = FormatNumber(decRefCharge_value, 4)
                    drNewAll("Amount") = FormatNumber(decRefAmount, 2)
                    ' The minimum charge comes from the first matching detail line only. An Amount
                    ' of 80 against a MinimumCharge of 100 is raised to 100.00.
                    If drNewAll("Amount") < drServiceCharge(0)("MinimumCharge") Then
                        drNewAll("Amount") = FormatNumber(drServiceCharge(0)("MinimumCharge"), 2)
                    End If
                End If
                intCountRow += 1
            Next
            ' The caller gets a single table, in a set that has the same name as the one
            ' Report_OtherCharge_Update returns.
            Dim DS As New DataSet("dsInvoiceOtherCharge")
            DS.Tables.Add(dtReportTemp)
            DS.Tables(0).TableName = "VIEW_RPT_InvoiceDraftDebitNote"
            Return DS
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
        
    End Function

    ''' <summary>
    ''' Returns STORAGE lines from tb_InvoiceItem (ServiceCharge_Type 1 only) together with OTHER
    ''' lines from tb_InvoiceOtherCharge. Both parts are limited to non-empty charge groups and the
    ''' listed invoices, and the result is ordered by date, group and price. UNION, rather than
    ''' UNION ALL, drops any row that is identical across both parts.
    ''' </summary>
    Public Function getDataReport_Invoice(ByVal pstrInvoice_Index As String) As DataTable
        Try
            Dim strSQL As String = " "
            Dim DT As DataTable
            strSQL = " SELECT *"
            strSQL += " FROM("
            ' Transaction_Date is the memo date when the item has one, and the invoice date when
            ' the memo date is null or empty. The same expression is repeated in GROUP BY, so
            ' storage lines split by it.
            strSQL += " SELECT   'STORAGE' as CHARGE ,  CASE isnull(dbo.tb_MemoHeader.Memo_Date, '') "
            strSQL += "                      WHEN '' THEN Invoice_date ELSE dbo.tb_MemoHeader.Memo_Date END AS Transaction_Date"
            strSQL += "             ,dbo.svar_Service_Charge.ServiceCharge_Index,dbo.svar_ServiceChargeGroup.ServiceChargeGroup_Index,dbo.tb_Invoice.Invoice_Index"
            ' In storage lines Flo4 is reported as MinimumCharge, Flo3 as Pallet, Flo2 as RT and
            ' Flo5 as Charge_Value, so both halves of the union line up column for column.
            strSQL += "             ,dbo.tb_InvoiceItem.UnitPrice,dbo.tb_InvoiceItem.Flo4 AS MinimumCharge"
            strSQL += "             ,SUM(dbo.tb_InvoiceItem.Qty) AS Qty, SUM(dbo.tb_InvoiceItem.Weight) AS Weight, SUM(dbo.tb_InvoiceItem.Volume) AS Volume"
            strSQL += "             , SUM(dbo.tb_InvoiceItem.Flo3) AS Pallet, SUM(dbo.tb_InvoiceItem.Flo2) AS RT"
            strSQL += "             , SUM(dbo.tb_InvoiceItem.Flo5) AS Charge_Value,SUM(dbo.tb_InvoiceItem.Amount) AS Amount"
            strSQL += " FROM        dbo.tb_InvoiceItem INNER JOIN "
            strSQL += "             dbo.tb_Invoice ON dbo.tb_InvoiceItem.Invoice_Index = dbo.tb_Invoice.Invoice_Index LEFT OUTER JOIN"
            strSQL += "             dbo.svar_Service_Charge ON dbo.tb_InvoiceItem.ServiceCharge_Index = dbo.svar_Service_Charge.ServiceCharge_Index INNER JOIN"
            strSQL += "             dbo.svar_ServiceChargeGroup ON dbo.tb_InvoiceItem.ServiceChargeGroup_Index = dbo.svar_ServiceChargeGroup.ServiceChargeGroup_Index LEFT OUTER JOIN"
            strSQL += "             dbo.tb_MemoHeader ON dbo.tb_InvoiceItem.Memo_Index = dbo.tb_MemoHeader.Memo_Index"
            ' InvoiceIndexList is called twice in this string. The second call clears and re-adds
            ' the same parameter names, so both IN lists read one set of values.
            strSQL += " WHERE		dbo.svar_ServiceChargeGroup.ServiceChargeGroup_Index <> '' AND  dbo.tb_Invoice.Invoice_Index IN (" & InvoiceIndexList(pstrInvoice_Index) & ")"
            strSQL += "     		AND ServiceCharge_Type = 1"
            ' Grouping also by Status and Flo4 keeps items with a different status or minimum
            ' charge in separate rows.
            strSQL += " GROUP BY	dbo.tb_InvoiceItem.UnitPrice,dbo.svar_Service_Charge.ServiceCharge_Index,dbo.svar_ServiceChargeGroup.ServiceChargeGroup_Index,dbo.tb_Invoice.Invoice_Index, dbo.tb_InvoiceItem.Status"
            strSQL += "					, dbo.tb_InvoiceItem.Flo4"
            strSQL += "					, CASE isnull(dbo.tb_MemoHeader.Memo_Date, '') "
            strSQL += "                      WHEN '' THEN Invoice_date ELSE dbo.tb_MemoHeader.Memo_Date END"
            strSQL += "           UNION"
            strSQL += " SELECT  'OTHER' as CHARGE, OTH.Transaction_Date,OTH.ServiceCharge_Index,OTH.ServiceChargeGroup_index,OTH.Invoice_Index,OTH.UnitPrice,OTH.MinimumCharge"
            strSQL += "		    ,sum(OTH.Qty) as Qty,sum(OTH.Weight) as Weight,sum(OTH.Volume) as Volume,sum(OTH.Pallet) as Pallet,sum(OTH.RT) as RT"
            strSQL += "		    ,sum(OTH.Charge_Value) as Charge_Value,sum(OTH.Amount) as Amount"
            strSQL += " FROM tb_InvoiceOtherCharge OTH"
            strSQL += " WHERE OTH.ServiceChargeGroup_Index <> '' AND  OTH.Invoice_Index IN (" & InvoiceIndexList(pstrInvoice_Index) & ")"
            strSQL += " GROUP BY OTH.Transaction_Date,OTH.ServiceCharge_Index,OTH.ServiceChargeGroup_index,OTH.Invoice_Index,OTH.UnitPrice,OTH.MinimumCharge"
            strSQL += " ) CHRGEALL"
            strSQL += " ORDER BY Transaction_Date,ServiceChargeGroup_Index, UnitPrice"



            SetSQLString = strSQL

            ' No Finally follows. When this is called from getReport_DraftDebitNote, that method's
            ' Finally calls disconnectDB.
            connectDB()
            EXEC_DataAdapter()
            DT = New DataTable
            DT = Me.GetDataTable

            Return DT
        Catch ex As Exception
            Throw ex

        End Try
    End Function

    ''' <summary>
    ''' Puts each index of a comma-separated list, quoted or not, into a parameter of its own and
    ''' gives their names for an IN list.
    ''' </summary>
    Private Function InvoiceIndexList(ByVal pstrInvoice_Index As String) As String
        ' A value of "'A', B" gives @Invoice_Index0 = A and @Invoice_Index1 = B and returns
        ' "@Invoice_Index0,@Invoice_Index1". Nothing or an empty string yields one parameter
        ' holding an empty string, so the IN list is never empty.
        Dim names As New List(Of String)
        ' Clearing here discards any parameter added to SQLServerCommand earlier, so this must run
        ' before any other parameters of the same statement are added.
        SQLServerCommand.Parameters.Clear()
        For Each item As String In If(pstrInvoice_Index, "").Split(","c)
            ' The name is taken from names.Count before the add, so parameters are numbered from 0
            ' in list order.
            names.Add("@Invoice_Index" & names.Count)
            SQLServerCommand.Parameters.Add(names(names.Count - 1), SqlDbType.VarChar, 100).Value = item.Trim().Trim("'"c)
        Next
        Return String.Join(",", names.ToArray())
    End Function

    ''' <summary>
    ''' pstrWhere is appended straight after the parameter placeholder, so a filter must bring its
    ''' own leading space and operator, as in " AND ...". connectDB runs before Try, so a failed
    ''' connect is not followed by disconnectDB.
    ''' </summary>
    Public Function Report_OtherCharge_Update(ByVal pstrInvoice_Index As String, Optional ByVal pstrWhere As String = "") As DataSet
        Dim strSQL As String = ""
        connectDB()
        Try
            strSQL = " SELECT  *"
            strSQL += " FROM VIEW_RPT_InvoiceOtherCharge_Update "
            strSQL += " WHERE  Invoice_Index=@Invoice_Index" & pstrWhere

            With SQLServerCommand
                .Connection = Connection
                .CommandText = strSQL
                .Parameters.Clear()
                .Parameters.AddWithValue("@Invoice_Index", If(pstrInvoice_Index, ""))
            End With
            DataAdapter.SelectCommand = SQLServerCommand
            ' DS is not declared in this method; on each call it is given a fresh set named
            ' dsInvoiceOtherCharge, which is then returned.
            DS = New DataSet("dsInvoiceOtherCharge")
            DataAdapter.Fill(DS, "VIEW_RPT_InvoiceOtherCharge")

            Return DS

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
#End Region

#Region "Invoice"
    ''' <summary>
    ''' Returns the booking, container and paperless numbers (Str3, Str5, Str6) of the invoice's
    ''' items, each distinct combination once and only where at least one is non-empty.
    ''' strServiceChargeGroup_Index is SQL text appended after the invoice parameter, as pstrWhere
    ''' is above.
    ''' </summary>
    Public Function Report_SubOtherCharge(ByVal pstrInvoice_Index As String, ByVal strServiceChargeGroup_Index As String) As DataSet
        Dim strSQL As String = ""
        connectDB()
        Try
            strSQL = "  SELECT		(select Remark from tb_Invoice where Invoice_Index=INV.Invoice_Index) as Remark"
            strSQL += "             ,INVI.Str3 as Booking_No,INVI.Str5 as Container_No,INVI.Str6 as Paperless_No"
            ' isSubReport is 1 for these rows and 0 for the fallback row below.
            strSQL += "             ,convert(bit,1) as isSubReport"
            strSQL += " FROM		tb_InvoiceItem INVI inner join"
            strSQL += " 				tb_Invoice INV ON INVI.Invoice_Index = INV.Invoice_Index "
            strSQL += "  WHERE  INV.Invoice_Index=@Invoice_Index" & strServiceChargeGroup_Index
            strSQL += "         AND	 (INVI.Str3 <> '' or INVI.Str5 <> '' or INVI.Str6   <> '')"
            strSQL += " GROUP BY	INV.Invoice_Index,INVI.Str3 ,INVI.Str5 ,INVI.Str6  "

            With SQLServerCommand
                .Connection = Connection
                .CommandText = strSQL
                .Parameters.Clear()
                .Parameters.AddWithValue("@Invoice_Index", If(pstrInvoice_Index, ""))
            End With
            DataAdapter.SelectCommand = SQLServerCommand
            DS = New DataSet("dsSubOtherCharge")
            DataAdapter.Fill(DS, "SubOtherCharge")

            ' When nothing matched, or when no extra filter text was given, the result is replaced
            ' by one row carrying only the invoice Remark and empty numbers. With no filter text,
            ' any detail rows found are discarded.
            If DS.Tables(0).Rows.Count = 0 Or strServiceChargeGroup_Index = "" Then

                strSQL = "  select TOP 1 INV.Remark,'' as Booking_No ,'' as Container_No,'' as Paperless_No "
                strSQL += "         ,convert(bit,0) as isSubReport"
                strSQL += "  FROM tb_InvoiceItem INVI inner join"
                strSQL += " 				tb_Invoice INV ON INVI.Invoice_Index = INV.Invoice_Index "
                strSQL += "  WHERE  INV.Invoice_Index=@Invoice_Index"
                ' Parameters are not cleared here, so the fallback query reuses the @Invoice_Index
                ' added above. Because of the inner join, an invoice with no items still returns
                ' zero rows.
                With SQLServerCommand
                    .Connection = Connection
                    .CommandText = strSQL
                End With
                DataAdapter.SelectCommand = SQLServerCommand
                DS = New DataSet("dsSubOtherCharge")
                DataAdapter.Fill(DS, "SubOtherCharge")
            End If
            Return DS


        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Sets Status for one invoice and charge group in both tb_InvoiceItem and
    ''' tb_InvoiceOtherCharge, as two separate commands run in that order. Both index parameters are
    ''' VarChar of length 13.
    ''' </summary>
    Public Sub UPDATE_INVOICEITEM_CHARGESTATUS(ByVal pstrInvoice_Index As String, ByVal pstrServiceChargeGroup_Index As String, ByVal pintStatus As Integer)
        Dim strSQL As String = ""

        Try
      'UPDATE tb_InvoiceItem
      strSQL = " UPDATE tb_InvoiceItem"
      strSQL += " SET Status=@Status"
      strSQL += " WHERE ServiceChargeGroup_Index=@ServiceChargeGroup_Index"
      strSQL += " AND Invoice_Index=@Invoice_Index"

      With SQLServerCommand.Parameters
        .Clear()
        .Add("@Invoice_Index", SqlDbType.VarChar, 13).Value = pstrInvoice_Index
        .Add("@ServiceChargeGroup_Index", SqlDbType.VarChar, 13).Value = pstrServiceChargeGroup_Index
        .Add("@Status", SqlDbType.Int, 10).Value = pintStatus
      End With


      SetSQLString = strSQL
      SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.StoreProcedure

      SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.ExecuteNonQuery
      connectDB()
      EXEC_Command()

      'UPDATE tb_InvoiceOtherCharge
      strSQL = " UPDATE tb_InvoiceOtherCharge"
      strSQL += " SET Status=@Status"
      strSQL += " WHERE ServiceChargeGroup_Index=@ServiceChargeGroup_Index"
      strSQL += " AND Invoice_Index=@Invoice_Index"

      ' The first command's parameters are cleared and added again with the same values for the
      ' second statement.
      With SQLServerCommand.Parameters
        .Clear()
        .Add("@Invoice_Index", SqlDbType.VarChar, 13).Value = pstrInvoice_Index
        .Add("@ServiceChargeGroup_Index", SqlDbType.VarChar, 13).Value = pstrServiceChargeGroup_Index
        .Add("@Status", SqlDbType.Int, 10).Value = pintStatus
      End With

      SetSQLString = strSQL
      SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.StoreProcedure

      SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.ExecuteNonQuery
      connectDB()
      EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

End Class
