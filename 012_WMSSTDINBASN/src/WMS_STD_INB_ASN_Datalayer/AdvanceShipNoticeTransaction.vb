' Writes advance ship notices and their lines to SQL Server and moves notices through the statuses
' these statements set: 1 on insert, 2 on confirm, 3 on cut-off and -1 on cancel.
' AdvanceShipNoticeTransaction is built once with an operation, a header and its lines; SaveData
' then fills in missing keys and writes everything inside one transaction on the inherited
' connection. Every statement runs through the one inherited SQLServerCommand, which the private
' Execute and Query helpers reload with a fresh parameter list before each run. The Check
' functions find receive orders whose tb_OrderItem rows point back at a notice
' (DocumentPlan_Index) or a line (DocumentPlanItem_Index). Asn_Cutoff is a separate class that
' only sets the closed status.
Imports System.Data.SqlClient

Namespace Global.WMS_STD_INB_ASN_Datalayer

    ''' <summary>
    ''' Saves an advance ship notice with its lines in one transaction (INSERT gives a new notice
    ''' its index and, when blank, its number "ASN..."), and moves a notice through its statuses:
    ''' Confirm (1 -> 2), Cancel (-> -1, header and lines). The Check... functions tell whether
    ''' goods were already received against a notice or line.
    ''' </summary>
    Public Class AdvanceShipNoticeTransaction
        Inherits DBType_SQLServer

        ''' <summary>
        ''' Only INSERT and UPDATE lead to writes in SaveData; DELETE, like any other value, makes
        ''' SaveData return "" without touching the database.
        ''' </summary>
        Public Enum enuOperation_Type
            INSERT = 0
            UPDATE = 1
            DELETE = 2
        End Enum

        ''' <summary>
        ''' Set once by the constructor and read by SaveData to choose between creating the header
        ''' row and only updating it.
        ''' </summary>
        Private objStatus As enuOperation_Type
        ''' <summary>
        ''' SaveData writes the new index and, when blank, the generated number back into this
        ''' object, so the caller's header sees them after the call.
        ''' </summary>
        Private _objHeader As tb_AdvanceShipNotice
        ''' <summary>
        ''' SaveData writes into these lines too: it gives each unsaved line its own index and sets
        ''' every line's header index. Lines that are missing from this list are not removed from
        ''' the table by SaveData.
        ''' </summary>
        Private _objItems As List(Of tb_AdvanceShipNoticeItem)

        ''' <summary>
        ''' Only stores the arguments; nothing is read or written until SaveData or another method
        ''' is called.
        ''' </summary>
        Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal objHeader As tb_AdvanceShipNotice, ByVal objItems As List(Of tb_AdvanceShipNoticeItem))
            MyBase.New()
            objStatus = Operation_Type
            _objHeader = objHeader
            _objItems = objItems
        End Sub

        ''' <summary>Writes the header and lines; returns the notice's index, or "" when the
        ''' operation is not INSERT/UPDATE.</summary>
        Public Function SaveData() As String
            ' Keys are assigned here, before the transaction opens, so after a rollback the
            ' in-memory header and lines still carry the indexes they were given.
            Select Case objStatus
                Case enuOperation_Type.INSERT
                    Dim oAutoNumber As New Sy_AutoNumber
                    _objHeader.AdvanceShipNotice_Index = oAutoNumber.getSys_Value("AdvanceShipNotice_Index")
                    oAutoNumber = Nothing
                    ' Trim treats Nothing as "", so a header with no number and one with only
                    ' spaces both get a generated number.
                    If Trim(_objHeader.AdvanceShipNotice_No) = "" Then
                        Dim oDocNumber As New Sy_DocumentNumber
                        _objHeader.AdvanceShipNotice_No = oDocNumber.getAuto_DocumentNumber("ASN", "AdvanceShipNotice_No", "tb_AdvanceShipNotice")
                        oDocNumber = Nothing
                    End If
                ' An UPDATE keeps the header's existing index and number, but unsaved lines are
                ' still given indexes in the loop below.
                Case enuOperation_Type.UPDATE
                Case Else
                    Return ""
            End Select
            For Each objItem As tb_AdvanceShipNoticeItem In _objItems
                ' In VB a Nothing string compares equal to "", so lines whose index was never set
                ' are treated as new too.
                If objItem.AdvanceShipNoticeItem_Index = "" Then
                    Dim oAutoNumber As New Sy_AutoNumber
                    objItem.AdvanceShipNoticeItem_Index = oAutoNumber.getSys_Value("AdvanceShipNoticeItem_Index")
                    oAutoNumber = Nothing
                End If
                ' Each line is tied to this header, even if it arrived holding another header's
                ' index.
                objItem.AdvanceShipNotice_Index = _objHeader.AdvanceShipNotice_Index
            Next

            Dim M_trans As SqlTransaction
            connectDB()
            M_trans = Connection.BeginTransaction
            ' SqlClient rejects commands on a connection with a pending local transaction unless
            ' the command is enlisted, so this is needed for the existence check on each line as
            ' well as for the writes.
            SQLServerCommand.Transaction = M_trans
            Try
                ' A new header is first inserted with only its key, number, Status 1 and add_
                ' columns; the UPDATE below then fills the other columns for both INSERT and
                ' UPDATE.
                If objStatus = enuOperation_Type.INSERT Then
                    Execute(" INSERT INTO tb_AdvanceShipNotice (AdvanceShipNotice_Index, AdvanceShipNotice_No, Status, add_by, add_date, add_branch) " &
                            " VALUES (@AdvanceShipNotice_Index, @AdvanceShipNotice_No, 1, @add_by, getdate(), @add_branch) ", HeaderKeys())
                End If
                With _objHeader
                    ' HeaderKeys is called again for a new list, so this statement does not share
                    ' parameter objects with the INSERT above.
                    Dim params As List(Of SqlParameter) = HeaderKeys()
                    params.AddRange(New SqlParameter() {
                        P("@AdvanceShipNotice_Date", SqlDbType.DateTime, .AdvanceShipNotice_Date), P("@Carrier_Index", SqlDbType.VarChar, .Carrier_Index),
                        P("@Department_Index", SqlDbType.VarChar, .Department_Index), P("@Customer_Index", SqlDbType.VarChar, .Customer_Index),
                        P("@Customer_Shipping_Index", SqlDbType.VarChar, .Customer_Shipping_Index), P("@Customer_Shipping_Location_Index", SqlDbType.VarChar, .Customer_Shipping_Location_Index),
                        P("@Customer_Receive_Location_Index", SqlDbType.VarChar, .Customer_Receive_Location_Index), P("@Supplier_Index", SqlDbType.VarChar, .Supplier_Index),
                        P("@DocumentType_Index", SqlDbType.VarChar, .DocumentType_Index), P("@Expected_Delivery_Date", SqlDbType.DateTime, .Expected_Delivery_Date),
                        P("@Bond_Declaration_Date", SqlDbType.DateTime, .Bond_Declaration_Date), P("@Use_car", SqlDbType.Int, .Use_car),
                        P("@Remark", SqlDbType.NVarChar, .Remark), P("@Credit_Term", SqlDbType.NVarChar, .Credit_Term),
                        P("@Currency_Index", SqlDbType.VarChar, .Currency_Index), P("@Exchange_Rate", SqlDbType.Float, .Exchange_Rate),
                        P("@PaymentMethod_Index", SqlDbType.NVarChar, .PaymentMethod_Index), P("@Payment_Ref", SqlDbType.NVarChar, .Payment_Ref),
                        P("@FullPaid_Date", SqlDbType.DateTime, .FullPaid_Date), P("@Amount", SqlDbType.Float, .Amount),
                        P("@Discount_Percent", SqlDbType.Int, .Discount_Percent), P("@Discount_Amt", SqlDbType.Float, .Discount_Amt),
                        P("@Deposit_Amt", SqlDbType.Float, .Deposit_Amt), P("@Total_Amt", SqlDbType.Float, .Total_Amt),
                        P("@VAT_Percent", SqlDbType.Int, .VAT_Percent), P("@VAT", SqlDbType.Float, .VAT), P("@Net_Amt", SqlDbType.Float, .Net_Amt),
                        P("@Supplier_Address", SqlDbType.NVarChar, .Supplier_Address), P("@Supplier_Tel", SqlDbType.NVarChar, .Supplier_Tel),
                        P("@Supplier_Fax", SqlDbType.NVarChar, .Supplier_Fax), P("@Str1", SqlDbType.NVarChar, .Str1), P("@Str2", SqlDbType.NVarChar, .Str2),
                        P("@Str3", SqlDbType.NVarChar, .Str3), P("@Str4", SqlDbType.NVarChar, .Str4), P("@Str5", SqlDbType.NVarChar, .Str5),
                        P("@Str6", SqlDbType.NVarChar, .Str6), P("@Str7", SqlDbType.NVarChar, .Str7), P("@Vassel_Name", SqlDbType.NVarChar, .Vassel_Name),
                        P("@Flight_No", SqlDbType.NVarChar, .Flight_No), P("@Vehicle_No", SqlDbType.NVarChar, .Vehicle_No),
                        P("@Transport_by", SqlDbType.NVarChar, .Transport_by), P("@Origin_Port_Id", SqlDbType.NVarChar, .Origin_Port_Id),
                        P("@Destination_Port_Id", SqlDbType.NVarChar, .Destination_Port_Id), P("@Origin_Country_Id", SqlDbType.NVarChar, .Origin_Country_Id),
                        P("@Destination_Country_Id", SqlDbType.NVarChar, .Destination_Country_Id), P("@Terminal_Id", SqlDbType.NVarChar, .Terminal_Id),
                        P("@Departure_Date", SqlDbType.DateTime, .Departure_Date), P("@Arrival_Date", SqlDbType.DateTime, .Arrival_Date),
                        P("@IsAdditional", SqlDbType.Bit, .IsAdditional), P("@Checker_Name", SqlDbType.NVarChar, .Checker_Name),
                        P("@Trip_Qty", SqlDbType.Int, .Trip_Qty), P("@update_by", SqlDbType.VarChar, WV_UserName)})
                    ' This UPDATE does not set Status or the add_ columns, so a saved notice keeps
                    ' its status and creation details; it matches the row by index alone.
                    Execute(" UPDATE tb_AdvanceShipNotice SET AdvanceShipNotice_No = @AdvanceShipNotice_No, AdvanceShipNotice_Date = @AdvanceShipNotice_Date, " &
                            " Carrier_Index = @Carrier_Index, Department_Index = @Department_Index, Customer_Index = @Customer_Index, " &
                            " Customer_Shipping_Index = @Customer_Shipping_Index, Customer_Shipping_Location_Index = @Customer_Shipping_Location_Index, " &
                            " Customer_Receive_Location_Index = @Customer_Receive_Location_Index, Supplier_Index = @Supplier_Index, " &
                            " DocumentType_Index = @DocumentType_Index, Expected_Delivery_Date = @Expected_Delivery_Date, " &
                            " Bond_Declaration_Date = @Bond_Declaration_Date, Use_car = @Use_car, Remark = @Remark, Credit_Term = @Credit_Term, " &
                            " Currency_Index = @Currency_Index, Exchange_Rate = @Exchange_Rate, PaymentMethod_Index = @PaymentMethod_Index, " &
                            " Payment_Ref = @Payment_Ref, FullPaid_Date = @FullPaid_Date, Amount = @Amount, Discount_Percent = @Discount_Percent, " &
                            " Discount_Amt = @Discount_Amt, Deposit_Amt = @Deposit_Amt, Total_Amt = @Total_Amt, VAT_Percent = @VAT_Percent, VAT = @VAT, " &
                            " Net_Amt = @Net_Amt, Supplier_Address = @Supplier_Address, Supplier_Tel = @Supplier_Tel, Supplier_Fax = @Supplier_Fax, " &
                            " Str1 = @Str1, Str2 = @Str2, Str3 = @Str3, Str4 = @Str4, Str5 = @Str5, Str6 = @Str6, Str7 = @Str7, " &
                            " Vassel_Name = @Vassel_Name, Flight_No = @Flight_No, Vehicle_No = @Vehicle_No, Transport_by = @Transport_by, " &
                            " Origin_Port_Id = @Origin_Port_Id, Destination_Port_Id = @Destination_Port_Id, Origin_Country_Id = @Origin_Country_Id, " &
                            " Destination_Country_Id = @Destination_Country_Id, Terminal_Id = @Terminal_Id, Departure_Date = @Departure_Date, " &
                            " Arrival_Date = @Arrival_Date, IsAdditional = @IsAdditional, Checker_Name = @Checker_Name, Trip_Qty = @Trip_Qty, " &
                            " update_by = @update_by, update_date = getdate() " &
                            " WHERE AdvanceShipNotice_Index = @AdvanceShipNotice_Index ", params)
                End With

                For Each objItem As tb_AdvanceShipNoticeItem In _objItems
                    With objItem
                        Dim keys As New List(Of SqlParameter) From {P("@AdvanceShipNoticeItem_Index", SqlDbType.VarChar, .AdvanceShipNoticeItem_Index)}
                        ' Runs inside the transaction, so a line inserted earlier in this same
                        ' save is already visible here.
                        Dim dt As DataTable = Query(" SELECT AdvanceShipNoticeItem_Index FROM tb_AdvanceShipNoticeItem WHERE AdvanceShipNoticeItem_Index = @AdvanceShipNoticeItem_Index ", keys)
                        If dt.Rows.Count = 0 Then
                            ' A new line starts with Received_Qty 0 and Status 1. The UPDATE below
                            ' never changes these two columns, so saving a line again leaves its
                            ' received quantity and status alone.
                            Execute(" INSERT INTO tb_AdvanceShipNoticeItem (AdvanceShipNoticeItem_Index, Received_Qty, Status, add_by, add_date) " &
                                    " VALUES (@AdvanceShipNoticeItem_Index, 0, 1, @add_by, getdate()) ",
                                    New List(Of SqlParameter) From {P("@AdvanceShipNoticeItem_Index", SqlDbType.VarChar, .AdvanceShipNoticeItem_Index), P("@add_by", SqlDbType.VarChar, WV_UserName)})
                        End If
                        ' Only the listed columns are written. Str2, Str3 and Str6 are not in the
                        ' SET list, so those columns keep whatever they held.
                        Execute(" UPDATE tb_AdvanceShipNoticeItem SET AdvanceShipNotice_Index = @AdvanceShipNotice_Index, Item_Seq = @Item_Seq, " &
                                " Sku_Index = @Sku_Index, Package_Index = @Package_Index, Qty = @Qty, Ratio = @Ratio, Total_Qty = @Total_Qty, " &
                                " Weight = @Weight, Volume = @Volume, Net_Weight = @Net_Weight, UnitPrice = @UnitPrice, Amount = @Amount, " &
                                " Total_Amt = @Total_Amt, Flo1 = @Flo1, Flo2 = @Flo2, Flo3 = @Flo3, Remark = @Remark, PLot = @PLot, " &
                                " Ref_No1 = @Ref_No1, Ref_No2 = @Ref_No2, Str1 = @Str1, Str4 = @Str4, Str5 = @Str5, Str7 = @Str7, Str8 = @Str8 " &
                                " WHERE AdvanceShipNoticeItem_Index = @AdvanceShipNoticeItem_Index ",
                                New List(Of SqlParameter) From {
                                    P("@AdvanceShipNoticeItem_Index", SqlDbType.VarChar, .AdvanceShipNoticeItem_Index), P("@AdvanceShipNotice_Index", SqlDbType.VarChar, .AdvanceShipNotice_Index),
                                    P("@Item_Seq", SqlDbType.Int, .Item_Seq), P("@Sku_Index", SqlDbType.VarChar, .Sku_Index), P("@Package_Index", SqlDbType.VarChar, .Package_Index),
                                    P("@Qty", SqlDbType.Float, .Qty), P("@Ratio", SqlDbType.Float, .Ratio), P("@Total_Qty", SqlDbType.Float, .Total_Qty),
                                    P("@Weight", SqlDbType.Float, .Weight), P("@Volume", SqlDbType.Float, .Volume), P("@Net_Weight", SqlDbType.Float, .Net_Weight),
                                    P("@UnitPrice", SqlDbType.Float, .UnitPrice), P("@Amount", SqlDbType.Float, .Amount), P("@Total_Amt", SqlDbType.Float, .Total_Amt),
                                    P("@Flo1", SqlDbType.Float, .Flo1), P("@Flo2", SqlDbType.Float, .Flo2), P("@Flo3", SqlDbType.Float, .Flo3),
                                    P("@Remark", SqlDbType.NVarChar, .Remark), P("@PLot", SqlDbType.NVarChar, .PLot), P("@Ref_No1", SqlDbType.NVarChar, .Ref_No1),
                                    P("@Ref_No2", SqlDbType.NVarChar, .Ref_No2), P("@Str1", SqlDbType.NVarChar, .Str1), P("@Str4", SqlDbType.NVarChar, .Str4),
                                    P("@Str5", SqlDbType.NVarChar, .Str5), P("@Str7", SqlDbType.NVarChar, .Str7), P("@Str8", SqlDbType.NVarChar, .Str8)})
                    End With
                Next
                M_trans.Commit()
                ' For INSERT this is the newly assigned index; the caller gets the same value that
                ' was written into the header object.
                Return _objHeader.AdvanceShipNotice_Index
            Catch ex As Exception
                ' On any failure the header and every line written so far are rolled back
                ' together, and the exception is thrown again to the caller.
                M_trans.Rollback()
                Throw ex
            Finally
                ' The command is unenlisted before disconnecting, so later calls on the same
                ' object do not carry a finished transaction.
                SQLServerCommand.Transaction = Nothing
                disconnectDB()
            End Try
        End Function

        ''' <summary>
        ''' Builds a new list on each call. add_by falls back to the current user when the header's
        ''' value is empty or Nothing, and add_branch is always the current branch. Only the INSERT
        ''' uses these columns, but the UPDATE also takes the list for its index and number.
        ''' </summary>
        Private Function HeaderKeys() As List(Of SqlParameter)
            Return New List(Of SqlParameter) From {
                P("@AdvanceShipNotice_Index", SqlDbType.VarChar, _objHeader.AdvanceShipNotice_Index),
                P("@AdvanceShipNotice_No", SqlDbType.VarChar, _objHeader.AdvanceShipNotice_No),
                P("@add_by", SqlDbType.VarChar, If(_objHeader.add_by = "", WV_UserName, _objHeader.add_by)),
                P("@add_branch", SqlDbType.Int, WV_Branch_ID)}
        End Function

        ''' <summary>
        ''' A Nothing value is sent as DBNull, so the matching column is written as NULL rather than
        ''' left as it was.
        ''' </summary>
        Private Shared Function P(ByVal Name As String, ByVal Type As SqlDbType, ByVal Value As Object) As SqlParameter
            Dim param As New SqlParameter(Name, Type)
            param.Value = If(Value, DBNull.Value)
            Return param
        End Function

        ''' <summary>
        ''' Clearing first stops parameters from an earlier statement on this shared command from
        ''' going along with this one.
        ''' </summary>
        Private Sub Execute(ByVal strSQL As String, ByVal params As List(Of SqlParameter))
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.AddRange(params.ToArray)
            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            EXEC_Command()
        End Sub

        ''' <summary>
        ''' Uses the same shared command as Execute, so it runs inside whatever transaction is
        ''' currently set on it.
        ''' </summary>
        Private Function Query(ByVal strSQL As String, ByVal params As List(Of SqlParameter)) As DataTable
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.AddRange(params.ToArray)
            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            EXEC_DataAdapter()
            Return GetDataTable
        End Function

        Private Function ByIndex(ByVal pstrIndex As String) As List(Of SqlParameter)
            Return New List(Of SqlParameter) From {P("@Index", SqlDbType.VarChar, If(pstrIndex, "")), P("@update_by", SqlDbType.VarChar, WV_UserName)}
        End Function

        ''' <summary>Confirms a new notice (Status 1 -> 2) so that goods can be received against
        ''' it. False when the notice is not new.</summary>
        Public Function Confirm(ByVal pstrAdvanceShipNotice_Index As String) As Boolean
            ' Only a notice at Status 1 qualifies; one that is missing, already confirmed, closed
            ' or cancelled gives False and nothing is written.
            If Query(" SELECT Status FROM tb_AdvanceShipNotice WHERE AdvanceShipNotice_Index = @Index AND Status = 1 ", ByIndex(pstrAdvanceShipNotice_Index)).Rows.Count = 0 Then Return False
            ' This update runs on its own, without a transaction, after the status check above.
            Execute(" UPDATE tb_AdvanceShipNotice SET Status = 2, update_by = @update_by, update_date = getdate() WHERE AdvanceShipNotice_Index = @Index ", ByIndex(pstrAdvanceShipNotice_Index))
            Return True
        End Function

        ''' <summary>Cancels a notice and its lines (Status -1). False when it does not exist or
        ''' is cancelled already.</summary>
        Public Function Cancel(ByVal pstrAdvanceShipNotice_Index As String) As Boolean
            ' Notices at status 1, 2 or 3 can all be cancelled here; the existence check runs
            ' before the transaction opens.
            If Query(" SELECT Status FROM tb_AdvanceShipNotice WHERE AdvanceShipNotice_Index = @Index AND Status <> -1 ", ByIndex(pstrAdvanceShipNotice_Index)).Rows.Count = 0 Then Return False
            Dim M_trans As SqlTransaction
            connectDB()
            M_trans = Connection.BeginTransaction
            SQLServerCommand.Transaction = M_trans
            Try
                Execute(" UPDATE tb_AdvanceShipNotice SET Status = -1, cancel_by = @update_by, cancel_date = getdate() WHERE AdvanceShipNotice_Index = @Index ", ByIndex(pstrAdvanceShipNotice_Index))
                ' Every line of the notice is set to -1, whatever status it had before.
                Execute(" UPDATE tb_AdvanceShipNoticeItem SET Status = -1 WHERE AdvanceShipNotice_Index = @Index ", ByIndex(pstrAdvanceShipNotice_Index))
                M_trans.Commit()
                Return True
            Catch ex As Exception
                M_trans.Rollback()
                Throw ex
            Finally
                SQLServerCommand.Transaction = Nothing
                disconnectDB()
            End Try
        End Function

        ''' <summary>True when goods were received against the notice (a receive order line that
        ''' is not cancelled names it, or a line has Received_Qty): it can no longer be cancelled.</summary>
        Public Function CheckDelete_ASN(ByVal pstrAdvanceShipNotice_Index As String) As Boolean
            ' Cancelled lines are skipped here. A NULL Received_Qty counts as 0, so a line with
            ' NULL is not taken as received.
            If Query(" SELECT AdvanceShipNoticeItem_Index FROM tb_AdvanceShipNoticeItem WHERE AdvanceShipNotice_Index = @Index AND Status <> -1 AND ISNULL(Received_Qty, 0) > 0 ", ByIndex(pstrAdvanceShipNotice_Index)).Rows.Count > 0 Then Return True
            ' A receive order counts unless the order itself is at Status -1; the status of the
            ' order line is not checked.
            Return Query(" SELECT OI.Order_Index FROM tb_OrderItem OI INNER JOIN tb_Order O ON O.Order_Index = OI.Order_Index WHERE OI.DocumentPlan_Index = @Index AND O.Status <> -1 ", ByIndex(pstrAdvanceShipNotice_Index)).Rows.Count > 0
        End Function

        ''' <summary>True when goods were received against the line: it can no longer be deleted.</summary>
        Public Function CheckDelete_ASNITEM(ByVal pstrAdvanceShipNoticeItem_Index As String) As Boolean
            ' Unlike the notice-level check, this one does not skip a line that is already
            ' cancelled.
            If Query(" SELECT AdvanceShipNoticeItem_Index FROM tb_AdvanceShipNoticeItem WHERE AdvanceShipNoticeItem_Index = @Index AND ISNULL(Received_Qty, 0) > 0 ", ByIndex(pstrAdvanceShipNoticeItem_Index)).Rows.Count > 0 Then Return True
            Return Query(" SELECT OI.Order_Index FROM tb_OrderItem OI INNER JOIN tb_Order O ON O.Order_Index = OI.Order_Index WHERE OI.DocumentPlanItem_Index = @Index AND O.Status <> -1 ", ByIndex(pstrAdvanceShipNoticeItem_Index)).Rows.Count > 0
        End Function

        ''' <summary>True when a receive order made from the notice is still open (new, Status 1):
        ''' the notice cannot be closed until its receiving is finished.</summary>
        Public Function CheckClose_ASN(ByVal pstrAdvanceShipNotice_Index As String) As Boolean
            ' Only orders at Status 1 count, so a notice whose receive orders are all at another
            ' status, or that has no orders, gives False.
            Return Query(" SELECT OI.Order_Index FROM tb_OrderItem OI INNER JOIN tb_Order O ON O.Order_Index = OI.Order_Index WHERE OI.DocumentPlan_Index = @Index AND O.Status = 1 ", ByIndex(pstrAdvanceShipNotice_Index)).Rows.Count > 0
        End Function

        ''' <summary>Deletes a saved line of a notice; True when a line was removed.</summary>
        Public Function Delete_AdvanceShipNoticeItem(ByVal pstrAdvanceShipNoticeItem_Index As Object) As Boolean
            ' Accepts Nothing and DBNull, as grid cells can hold them, and turns both into "".
            Dim strIndex As String = If(pstrAdvanceShipNoticeItem_Index Is Nothing OrElse IsDBNull(pstrAdvanceShipNoticeItem_Index), "", pstrAdvanceShipNoticeItem_Index.ToString)
            ' A line with no index was never saved, so there is nothing to delete and the call
            ' reports success.
            If strIndex = "" Then Return True
            ' An index that is not in the table gives False. This function does not check
            ' receipts; CheckDelete_ASNITEM answers that separately.
            If Query(" SELECT AdvanceShipNoticeItem_Index FROM tb_AdvanceShipNoticeItem WHERE AdvanceShipNoticeItem_Index = @Index ", ByIndex(strIndex)).Rows.Count = 0 Then Return False
            Execute(" DELETE FROM tb_AdvanceShipNoticeItem WHERE AdvanceShipNoticeItem_Index = @Index ", ByIndex(strIndex))
            Return True
        End Function

    End Class

    ''' <summary>Closes an advance ship notice (Status 3) once its receiving is done or no more
    ''' goods are expected against it.</summary>
    Public Class Asn_Cutoff
        Inherits DBType_SQLServer

        Public Sub UpdateASN_Cutoff(ByVal pstrAdvanceShipNotice_Index As String)
            Try
                SQLServerCommand.Parameters.Clear()
                ' The sizes 13 and 50 are given here, and SqlClient cuts a longer string to that
                ' length when it sends it.
                SQLServerCommand.Parameters.Add("@Index", SqlDbType.VarChar, 13).Value = If(pstrAdvanceShipNotice_Index, "")
                SQLServerCommand.Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                ' Any status except -1 becomes 3, so a notice at status 1 or 2 can also be closed
                ' here; a cancelled notice is not matched and stays cancelled.
                SetSQLString = " UPDATE tb_AdvanceShipNotice SET Status = 3, update_by = @update_by, update_date = getdate() " &
                               " WHERE AdvanceShipNotice_Index = @Index AND Status <> -1 "
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.NonQuery
                ' Parameters are set before the connection opens, and the Finally block closes the
                ' connection even when opening or running fails.
                connectDB()
                EXEC_Command()
            Catch ex As Exception
                Throw ex
            Finally
                disconnectDB()
            End Try
        End Sub
    End Class

End Namespace
