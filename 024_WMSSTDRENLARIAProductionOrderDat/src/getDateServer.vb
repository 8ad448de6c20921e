' Reads the SQL Server clock and hands out running numbers for production pallets and tags.
' getServerDate and getServerTime split the server's current date-time into date and time text.
' GenTagNo builds a tag code from the pallet type and the server date, continuing the highest
' running part already stored in tb_ProductionOrderTAG. PalletNo reads and advances counters kept
' in sy_temprunning, while ProductionLine and CounterNo return single lookup values. Every method
' calls disconnectDB in Finally, and each query replaces the shared _dataTable, so DATATABLE shows
' only the latest result (GenTagNo leaves it Nothing).
Imports WMS_STD_Formula
Public Class getDateServer : Inherits DBType_SQLServer

#Region "DECLARE VARIABLE"
   Private _dataTable As New DataTable
#End Region

#Region "PEOPERTY VARIABLE"
   Public Property DATATABLE() As DataTable
      Get
         Return _dataTable
      End Get
      Set(ByVal Value As DataTable)
         _dataTable = Value
      End Set
   End Property
#End Region

#Region "METHOD"
   ''' <summary>
   ''' getDate() comes back as a DateTime, which ToString formats with the application's current
   ''' culture; cutting at the first space keeps the date part, so its exact format follows that
   ''' culture.
   ''' </summary>
   Public Function getServerDate() As String

      Dim sqlstr As String = ""
      Dim dataDate1 As String
      Dim listDate As String()
      Try
         sqlstr = "select getDate() AS ServerDate"
         SetSQLString = sqlstr
         connectDB()
         EXEC_DataAdapter()
         _dataTable = GetDataTable

         dataDate1 = _dataTable.Rows(0)("ServerDate").ToString
         listDate = dataDate1.Split(" ")

         Return listDate(0)

      Catch ex As Exception
         Throw ex
      Finally
         disconnectDB()
      End Try
   End Function

   ''' <summary>
   ''' Runs the same query but returns the second space-separated token. In cultures that append
   ''' AM/PM, that designator is a third token and is not returned; a format with no space makes
   ''' index 1 out of range.
   ''' </summary>
   Public Function getServerTime() As String
      Dim sqlstr As String = ""
      Dim dataDate1 As String
      Dim listDate As String()
      Try
         sqlstr = "select getDate() AS ServerDate"
         SetSQLString = sqlstr
         connectDB()
         EXEC_DataAdapter()
         _dataTable = GetDataTable

         dataDate1 = _dataTable.Rows(0)("ServerDate").ToString
         listDate = dataDate1.Split(" ")

         Return listDate(1)

      Catch ex As Exception
         Throw ex
      Finally
         disconnectDB()
      End Try


   End Function

   ''' <summary>
   ''' Builds the next tag code for the current server day without saving it. The code is the prefix
   ''' (PalletType, or Q when chkQC is 1), the year's last digit, a month letter, a day character
   ''' and a three-character running part.
   ''' </summary>
   Public Function GenTagNo(ByVal PalletType As String, ByVal dateYMD As String, ByVal chkQC As Integer) As String
      Dim strResult As String = ""
      Dim serverDate As String
      Dim strSql As String = ""
      Dim listDate As String()
      Dim thaiProductionDate As String
      Dim palletRunningDaily As String = ""
      Dim productionDate As String = ""
      Dim yymmdd As String = ""
      Dim ymd As String = ""
      Dim yearCode As String() = {"0", "F", "Q", "D", "H", "Y", "Z"}
      ' Mon maps month 1–12 to A–L and Day maps day 1–31 to 1–9 then A–V. They are indexed with
      ' the two-digit text, which VB converts to an integer, so "05" gives E and "15" gives F.
      Dim Mon As String() = {"0", "A", "B", "C", "D", "E", "F", _
                               "G", "H", "I", "J", "K", "L"}
      Dim Day As String() = {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V"}
      Dim checkTagNoH As String = ""
      Dim flag_gen_new_runningNo As Integer
      Dim countRuningPallet As Integer
      Dim runningTagNo_Temp As Integer
      Dim runningTagNo_Char As String
      Dim searchMaxChar As String
      Dim RunningChar As String
      Dim MaxChar As Char
      Dim intMaxChar As Integer
      Dim currentRunningChar As Char
      Dim intcurrentRunningChar As Integer

      connectDB()
      Dim sqlTrans As SqlClient.SqlTransaction = Connection.BeginTransaction
      SQLServerCommand.Transaction = sqlTrans
      Try
         _dataTable = New DataTable

         ' Style 103 gives dd/mm/yyyy, so after splitting on "/" index 0 is the day, 1 the month
         ' and 2 the four-digit year; Mid then keeps the year's last digit (2024 gives 4).
         strSql = "select Convert(Varchar,getDate(),103) AS ServerDate"
         With SQLServerCommand
            .Connection = Connection
            .Transaction = sqlTrans
            .CommandText = strSql
            .CommandTimeout = 0
         End With
         DataAdapter.SelectCommand = SQLServerCommand
         DataAdapter.SelectCommand.Transaction = sqlTrans
         DataAdapter.Fill(_dataTable)
         serverDate = _dataTable.Rows(0)("ServerDate")
         _dataTable = Nothing

         listDate = serverDate.Split("/")

         yymmdd = Mid(listDate(2), 4, 1)                                     ' Y
         ymd = listDate(1)
         productionDate = listDate(0)

         thaiProductionDate = listDate(2) & "-" & listDate(1) & "-" & listDate(0)             'yy-mm-dd

         ' Only tags sharing this prefix are searched, so each day has its own sequence; for
         ' example, type P on 15/05/2024 gives P4EF. The search uses PalletType even when chkQC
         ' makes the result start with Q.
         searchMaxChar = PalletType & yymmdd & Mon(ymd) & Day(productionDate)

         ' Positions 6–8 hold the running part. A letter in position 8 becomes the sort key, and
         ' any other value gets 0, so a letter series outranks every plain number (07B beats 999).
         ' SUBSTRING(...,2,3) then strips the key, and with no match ISNULL gives 0.
         strSql = " select isnull(SUBSTRING(MAX(CASE WHEN SUBSTRING (ProductionOrderTAG_No,8,1) LIKE '[A-Z]' THEN SUBSTRING (ProductionOrderTAG_No,8,1) ELSE '0' END + SUBSTRING (ProductionOrderTAG_No,6,3)),2,3),0) AS LastTag  "
         strSql &= " from tb_ProductionOrderTAG "
         strSql &= " where  ProductionOrderTAG_No like '" & Replace(searchMaxChar, "'", "''") & "%'"

         With SQLServerCommand
            .Connection = Connection
            .Transaction = sqlTrans
            .CommandText = strSql
            .CommandTimeout = 0
         End With
         DataAdapter.SelectCommand = SQLServerCommand
         DataAdapter.SelectCommand.Transaction = sqlTrans

         Dim f_Dt As New DataTable

         DataAdapter.Fill(f_Dt)
         flag_gen_new_runningNo = 0

         runningTagNo_Char = ""
         RunningChar = ""
         palletRunningDaily = f_Dt.Rows(0)("LastTag")

         ' A numeric value continues 001–999: 041 gives 042 below, and 999 switches to 01A. No
         ' earlier tag gives 0, so the first tag of the day ends in 001.
         If IsNumeric(palletRunningDaily) Then
            If CInt(palletRunningDaily) = 999 Then
               RunningChar = "01" & "A"
               flag_gen_new_runningNo = 1
            Else
               flag_gen_new_runningNo = 0
            End If
         Else
            ' A non-numeric value is two digits plus a letter, e.g. 07B splits into count 7 and
            ' letter B.
            countRuningPallet = Mid(palletRunningDaily, 1, 2)
            runningTagNo_Char = Mid(palletRunningDaily, 3, 1)

            ' After 99 the series moves to the next letter at 01 (99B gives 01C); 99Z has no
            ' successor and raises an exception.
            If countRuningPallet = 99 Then
               If runningTagNo_Char = "Z" Then
                  Throw New Exception("เลขพาเลทเต็ม")
               Else

                  MaxChar = runningTagNo_Char
                  currentRunningChar = Chr(0)

                  For intMaxChar = Asc("A") To Asc("Z") + 1
                     If Chr(intMaxChar) = MaxChar Then
                        intcurrentRunningChar = intMaxChar
                        Exit For
                     End If
                  Next

                  intcurrentRunningChar += 1

                  currentRunningChar = Chr(intcurrentRunningChar)

                  RunningChar = "01" & currentRunningChar

                  flag_gen_new_runningNo = 1

               End If
            Else
               ' Below 99 only the count grows and the letter stays, so 07B gives 08B.
               RunningChar = (countRuningPallet + 1).ToString("00") & runningTagNo_Char
               flag_gen_new_runningNo = 1
            End If


         End If

         Dim newProduct As String = ""
         Select Case chkQC
            Case 1
               newProduct = "Q"
            Case Else
               newProduct = PalletType
         End Select


         Select Case flag_gen_new_runningNo
            Case 0
               strResult = newProduct & yymmdd & Mon(ymd) & Day(productionDate) & checkTagNoH & "" & (CInt(palletRunningDaily) + 1).ToString("000")
            Case 1
               strResult = newProduct & yymmdd & Mon(ymd) & Day(productionDate) & checkTagNoH & "" & RunningChar
         End Select
         sqlTrans.Commit()
         Return strResult

      Catch ex As Exception
         sqlTrans.Rollback()
         Throw ex
      Finally
         disconnectDB()
      End Try
   End Function
   ''' <summary>
   ''' Returns ProductionLine_Id for the index, or 0 if that column is null; with no matching row,
   ''' Rows(0) throws and the error is rethrown.
   ''' </summary>
   Public Function ProductionLine(ByVal Pline_Index As String) As String
      Dim data As String = ""
      Dim strSql As String = ""
      Try

         strSql = " select isnull(ProductionLine_Id,0) AS ProductionLine_Id  "
         strSql &= " from ms_ProductionLine "
         strSql &= " where ProductionLine_Index = '" & Replace(Pline_Index, "'", "''") & "' "

         SetSQLString = strSql
         connectDB()
         EXEC_DataAdapter()
         _dataTable = GetDataTable

         data = _dataTable.Rows(0)("ProductionLine_Id")

         Return data
      Catch ex As Exception
         Throw ex
      Finally
         disconnectDB()
      End Try
   End Function
   ''' <summary>
   ''' Returns the highest characters 6–8 of TAG_No among tb_Tag rows dated within dateServer's day,
   ''' or 0 if there are none. dateServer is placed before 00:00:00 and 23:59:59, so it must be date
   ''' text SQL Server reads in that form, and MAX compares text.
   ''' </summary>
   Public Function CounterNo(ByVal dateServer As String) As String
      Dim data As String = ""
      Dim sqlStr As String = ""
      Try

         sqlStr = " select isnull(MAX(SUBSTRING (TAG_No,6,3)),0) AS LastTag  "
         sqlStr &= " from tb_Tag "
         sqlStr &= " where Document_Date between '" & Replace(dateServer, "'", "''") & " 00:00:00' and '" & Replace(dateServer, "'", "''") & " 23:59:59'"

         SetSQLString = sqlStr
         connectDB()
         EXEC_DataAdapter()
         _dataTable = GetDataTable

         data = _dataTable.Rows(0)("LastTag")

         Return data

      Catch ex As Exception
         Throw ex
      Finally
         disconnectDB()
      End Try
   End Function

   ''' <summary>
   ''' Returns the next value, unpadded, of the counter keyed by TempName, TempIndex1 and
   ''' TempIndex2. For chkQC other than 1 it also stores it: a stored 41 returns 42 and is updated
   ''' to 42, while a missing key returns 1 and is inserted. For chkQC 1 it returns stored+1 or 1
   ''' and writes nothing.
   ''' </summary>
   Public Function PalletNo(ByVal TempName As String, ByVal TempIndex1 As String, _
      ByVal TempIndex2 As String, ByVal chkQC As Integer) As String

      Dim strResult As String = ""
      Dim strSql As String = ""
      Dim runningNo As Integer = 1
      Dim digit As Integer = 4

      connectDB()
      Dim sqlTrans As Data.SqlClient.SqlTransaction = Connection.BeginTransaction
      SQLServerCommand.Transaction = sqlTrans
      Try
         Dim startCount As String = ""

         strSql = "   SELECT	Running_no,Digit "
         ' UPDLOCK with HOLDLOCK keeps the row, or the key range if it is absent, locked until the
         ' transaction ends, so another transaction reading the same key waits.
         strSql &= "  FROM   sy_temprunning WITH (UPDLOCK, HOLDLOCK) "
         strSql &= "  WHERE   Running_Name = '" & Replace(TempName, "'", "''") & "'"
         strSql &= " 	AND Running_tempIndex1 = '" & Replace(TempIndex1, "'", "''") & "'"
         strSql &= " 	AND Running_tempIndex2 = '" & Replace(TempIndex2, "'", "''") & "'"

         With SQLServerCommand
            .Connection = Connection
            .Transaction = sqlTrans
            .CommandText = strSql
            .CommandTimeout = 0
         End With

         DataAdapter.SelectCommand = SQLServerCommand
         DataAdapter.SelectCommand.Transaction = sqlTrans

         _dataTable = New DataTable
         DataAdapter.Fill(_dataTable)

         If _dataTable.Rows.Count > 0 Then
            runningNo = _dataTable.Rows(0)("Running_no")
            runningNo = runningNo + 1

            Select Case chkQC
               Case 1

               Case Else
                  strSql = "  UPDATE  sy_temprunning SET "
                  strSql &= " 	    Running_no ='" & runningNo & "'"
                  strSql &= " WHERE  Running_Name ='" & Replace(TempName, "'", "''") & "'"
                  strSql &= "   AND  Running_tempIndex1 ='" & Replace(TempIndex1, "'", "''") & "'"
                  strSql &= "   AND  Running_tempIndex2 ='" & Replace(TempIndex2, "'", "''") & "'"

                  connectDB()
                  SetSQLString = strSql
                  Me.SetCommandType = enuCommandType.Text
                  Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
                  EXEC_Command()

               End Select


         Else

            Select Case chkQC
               Case 1
                  runningNo = 1
               Case Else
                  strSql = " INSERT INTO sy_temprunning  ("
                  strSql &= "		Running_Name ,"
                  strSql &= "		Running_tempIndex1 ,"
                  strSql &= "		Running_tempIndex2 ,"
                  strSql &= "        Running_no"

                  strSql &= "	) VALUES ("
                  strSql &= "	    '" & Replace(TempName, "'", "''") & "',"
                  strSql &= "	    '" & Replace(TempIndex1, "'", "''") & "',"
                  strSql &= "		'" & Replace(TempIndex2, "'", "''") & "',"
                  strSql &= "     " & runningNo & ""

                  strSql &= " )"

                  connectDB()
                  SetSQLString = strSql
                  Me.SetCommandType = enuCommandType.Text
                  Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
                  EXEC_Command()
            End Select

         End If

         strResult = runningNo.ToString
         sqlTrans.Commit()
         Return strResult
      Catch ex As Exception
         sqlTrans.Rollback()
         Throw ex
      Finally
         disconnectDB()
      End Try

   End Function
#End Region

End Class
