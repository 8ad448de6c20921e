' Builds document and pallet numbers from SQL Server data. Auto_yyyyMM makes a prefix + year-month
' + four-digit number from tb_order or tb_WithDraw. Auto_DocumentType_Number and its _NT variant
' first read a per-type format row from ms_DocumentType_PrintPallet. They then take the current
' highest running number, either from existing documents through the query GetSQLAutoNumber builds
' or from an Sy_AutoNumber counter, and fill the [Format_Date] and [Format_Running] tokens of the
' document template. Each candidate goes to Auto_DocumentType_Number_Reset, which uses
' GetSQLCHKAutoNumber to look for a row already holding that number, and the generator keeps
' raising the running number until none is found. GenPallet_Seq returns the next pallet sequence
' of a production order. The document-type methods share the inherited SQLServerCommand and
' DataAdapter, so each one resets connection, text and transaction before every fill.
Imports WMS_STD_Formula.DBType_SQLServer
Imports System.Data
Imports System.Data.SqlClient 
Imports System.Math

''' <summary>
''' Inherits DBType_SQLServer for connectDB, disconnectDB, the shared SQLServerCommand and
''' DataAdapter, and the scalar execution members used by GenPallet_Seq.
''' </summary>
Public Class Sy_AutoyyyyMM_PrintPallet

    Inherits WMS_STD_Formula.DBType_SQLServer

#Region " -VAR- "

    Private _dataTable As New DataTable
    Private _scalarOutput As String

#End Region


#Region " -PRO- "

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

#End Region

    ''' <summary>
    ''' Returns the next number for receipts (process 1, prefix R) or withdrawals (process 2, prefix
    ''' W). The date is split on '/', and the third field gives the year and the second the month,
    ''' so "15/03/2024" gives yyyymm "202403". No return type is declared, so the result is typed
    ''' Object and holds a String.
    ''' </summary>
    Public Function Auto_yyyyMM(ByVal pintProcess_Id As Integer, ByVal dates As String)


        Dim strSQL, strSQL_Max As String
        strSQL = ""
        strSQL_Max = ""

        ' lngMax_No is a String, so the numeric sum below is stored as its digits, and its Length
        ' decides how many leading characters are skipped.
        Dim lngMax_No As String
        lngMax_No = ""

        Dim sql_no As String
        sql_no = ""

        Dim cs_yyyymm(10) As String
        Dim dd, yyyy As String
        Dim yyyymm As String

        Dim prefix_no As String
        prefix_no = ""

        Try

            ' Needs at least three '/'-separated fields and a year field of four or more
            ' characters. Otherwise the indexing or Substring throws, and the Catch rethrows it.
            cs_yyyymm = dates.Split("/"c)
            yyyy = cs_yyyymm(2)
            dd = cs_yyyymm(1)
            ' Only the first four characters of the year field are kept, so a trailing time in
            ' "15/03/2024 10:00" is dropped. The month is used as written, so it must be two
            ' digits for the 7-character comparisons below to match.
            yyyymm = yyyy.Substring(0, 4) & dd

            ' The first query only tests whether any number with this prefix and month exists. The
            ' second fetches the largest six-character tail. Process ids other than 1 and 2 leave
            ' both queries and prefix_no empty.
            Select Case pintProcess_Id
                Case 1
                    prefix_no = "R"
                    ' Single quotes in yyyymm are doubled so the text stays inside the SQL
                    ' literal.
                    strSQL = strSQL & "select left(Order_No,7) as yyyyMM from tb_order where left(Order_No,7) ='" & prefix_no & Replace(yyyymm, "'", "''") & "'"
                    strSQL_Max = strSQL_Max & "select max(Right(Order_No,6)) as Maxi from tb_order " & " where left(Order_No,7) = '" & prefix_no & Replace(yyyymm, "'", "''") & "'"

                Case 2
                    prefix_no = "W"
                    strSQL = strSQL & "select left(WithDraw_No,7) as yyyyMM from tb_WithDraw where left(WithDraw_No,7)  ='" & prefix_no & Replace(yyyymm, "'", "''") & "'"
                    strSQL_Max = strSQL_Max & "select max(Right(WithDraw_No,6)) as Maxi from tb_WithDraw " & " where left(WithDraw_No,7)  ='" & prefix_no & Replace(yyyymm, "'", "''") & "'"
            End Select

            ' Runs through WMS_STD_Formula.SQLCommands and reads its DataTable, not through the
            ' inherited command object the other methods use.
            Dim stc_Command As New WMS_STD_Formula.SQLCommands
            stc_Command.SQLComand(strSQL)

            Dim dt As New DataTable
            dt = stc_Command.DataTable
            ' No number exists yet for this prefix and month, so the running part starts at 0001,
            ' e.g. "R2024030001".
            If dt.Rows.Count > 0 Then
                stc_Command.SQLComand(strSQL_Max)
                Dim dt_Maxi As New DataTable
                dt_Maxi = stc_Command.DataTable
                ' The six-character tail also holds the last two month digits, e.g. "R2024030015"
                ' gives "030015".
                Dim strMax_No As String = dt_Maxi.Rows(0)("Maxi")
                ' Val drops leading zeros, so "030015" plus 1 becomes 30016, while "100015" for
                ' October becomes 100016.
                lngMax_No = Val(strMax_No) + 1
                Dim subText As Integer = 0
                ' Months 01-09 lose their leading zero in Val and give five digits, so one
                ' character (the month's last digit) is skipped. Months 10-12 give six digits, so
                ' two are skipped. 30016 -> Substring(1,4) = "0016". 100016 -> Substring(2,4) =
                ' "0016".
                If lngMax_No.Length = 5 Then
                    subText = 1
                ElseIf lngMax_No.Length = 6 Then
                    subText = 2
                End If
                sql_no = prefix_no & yyyymm & lngMax_No.Substring(subText, 4)

            Else
                sql_no = prefix_no & yyyymm & "0001"
            End If

            Return sql_no

        Catch ex As Exception
            ' The Finally calls disconnectDB on both the success and the failure path.
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function


#Region " --- Generate Auto Number by Document Type  --- "

    ''' <summary>
    ''' Builds, but does not run, a query that lists the existing numbers of one document type with
    ''' the largest running number first. Format_All is the last intLengthRightFormat_ALL characters
    ''' of the number, Max_No is the running part at its end, and Format_YM is the date part at its
    ''' start. With "yyMM" and "0000" (4+4=8), "PP24030015" gives Format_All "24030015", Max_No
    ''' "0015" and Format_YM "2403".
    ''' </summary>
    Private Function GetSQLAutoNumber(ByVal pstrTable As String _
                                        , ByVal pstrField_No As String _
                                        , ByVal pstrField_Date As String _
                                        , ByVal pstrDocumentType_Index As String _
                                        , ByVal pstrReset_Running_By As String _
                                        , ByVal pdateDocument_Date As Date _
                                        , ByVal intLengthRightFormat_ALL As Integer _
                                        , ByVal intLengthLeft_Running As Integer _
                                        , ByVal intLengthLeft_YM As Integer _
                                        , ByVal intLengthFormat_Y As Integer _
                                        , ByVal intStartFromat_Y As Integer _
                                        , ByVal StrFormat_Date As String _
                                        ) As String

        Dim strSQL As String
        strSQL = ""

        strSQL = "  SELECT " & pstrField_No
        strSQL = strSQL & "           ,right(" & pstrField_No & "," & intLengthRightFormat_ALL & ") as Format_All"
        strSQL = strSQL & "           ,right(right(" & pstrField_No & "," & intLengthRightFormat_ALL & ")," & intLengthLeft_Running & ") as Max_No"
        strSQL = strSQL & "           ,left(right(" & pstrField_No & "," & intLengthRightFormat_ALL & ")," & intLengthLeft_YM & ") as Format_YM"
        strSQL = strSQL & "  FROM    " & pstrTable

        Dim strFormatY As String
        strFormatY = ""

        ' Reset_Running_By, compared case-insensitively, decides which part of Format_YM must
        ' equal the document date. Y compares only the year and M compares year and month. Any
        ' other value adds no date filter, so the running number never restarts.
        Select Case pstrReset_Running_By.ToUpper
            Case "Y"
                ' Removing M, m, D and d from the date format leaves the year pattern, e.g. "yyMM"
                ' becomes "yy". Its length is how many characters of Format_YM are compared, here
                ' 2 against "24" for a 2024 date.
                strFormatY = Replace(StrFormat_Date, "M", "")
                strFormatY = Replace(strFormatY, "m", "")
                strFormatY = Replace(strFormatY, "D", "")
                strFormatY = Replace(strFormatY, "d", "")
                ' intStartFromat_Y is the year's offset inside the date format. At 0 the year
                ' leads and the leftmost characters are compared. Any other value compares the
                ' rightmost ones, e.g. "MMyy" compares right(Format_YM,2).
                If intStartFromat_Y = 0 Then
                    strSQL = strSQL & "  WHERE   left(left(right(" & pstrField_No & "," & intLengthRightFormat_ALL & ")," & intLengthLeft_YM & ")," & strFormatY.Length & ") ='" & pdateDocument_Date.ToString(strFormatY) & "'"
                Else
                    strSQL = strSQL & "  WHERE   right(left(right(" & pstrField_No & "," & intLengthRightFormat_ALL & ")," & intLengthLeft_YM & ") ," & strFormatY.Length & ") ='" & pdateDocument_Date.ToString(strFormatY) & "'"
                End If
            Case "M"
                Dim STM As String
                STM = ""
                ' Only day tokens are removed, so with "yyMM" all four characters are compared
                ' with the formatted date, e.g. "2403", and the running number restarts each
                ' month.
                strFormatY = Replace(StrFormat_Date, "D", "")
                strFormatY = Replace(strFormatY, "d", "")
                If intStartFromat_Y = 0 Then
                    strSQL = strSQL & "  WHERE   left(left(right(" & pstrField_No & "," & intLengthRightFormat_ALL & ")," & intLengthLeft_YM & ")," & strFormatY.Length & ") ='" & pdateDocument_Date.ToString(strFormatY) & "'"
                Else
                    strSQL = strSQL & "  WHERE   right(left(right(" & pstrField_No & "," & intLengthRightFormat_ALL & ")," & intLengthLeft_YM & ") ," & strFormatY.Length & ") ='" & pdateDocument_Date.ToString(strFormatY) & "'"
                End If
            Case Else
                ' WHERE 1=1 lets the AND conditions below be appended the same way in every case.
                strSQL = strSQL & " WHERE 1=1   "
        End Select

        ' Rows are limited to the same DocumentTypePrintPallet_Index, and numbers containing '/'
        ' are left out, so they never supply Max_No.
        strSQL = strSQL & "       and DocumentTypePrintPallet_Index = '" & Replace(pstrDocumentType_Index, "'", "''") & "'"
        strSQL = strSQL & "       and " & pstrField_No & " not like ('%/%')"

        ' Sorting Max_No descending puts the largest running number in the first row, the only row
        ' the callers read. Zero-padded values of equal length sort as text the same way they do
        ' as numbers.
        strSQL = strSQL & "  ORDER BY   right(right(" & pstrField_No & "," & intLengthRightFormat_ALL & ")," & intLengthLeft_Running & ") desc"

        Return strSQL

    End Function

    ''' <summary>
    ''' Generates the next document number for a DocumentTypePrintPallet_Index on the connection and
    ''' transaction the caller passes in. If pstrWhere is not empty, it is appended unchanged to the
    ''' Sy_AutoNumber query. Returns the filled Format_Document template, or an empty string when
    ''' the type has no template.
    ''' </summary>
    Public Function Auto_DocumentType_Number(ByRef Connection As SqlClient.SqlConnection _
                                                , ByRef myTrans As SqlClient.SqlTransaction _
                                                , ByVal pstrDocumentType_index As String _
                                                , ByVal pdateDocument_Date As Date _
                                                , ByVal pstrWhere As String _
                                                )

        ' GEN_DOC collects the GENDOC table (format row) and the GENDOCMAX table (current maximum
        ' or counter row). The outer Finally releases it.
        Dim GEN_DOC As New DataSet
        Try

            Dim strSQL, strSQL_Max As String
            strSQL = "" : strSQL_Max = ""

            Dim lngMax_No As Integer
            lngMax_No = 0

            Dim strFormat_Date, strFormat_Running, strFormat_Document, strFormat_Docment_Result, strFormat_Date_Result, strFormat_Running_Result As String
            strFormat_Date = "" : strFormat_Running = "" : strFormat_Document = "" : strFormat_Docment_Result = "" : strFormat_Running_Result = "" : strFormat_Date_Result = ""

            Dim strSys_Key_Name, strReset_Running_By As String
            strSys_Key_Name = "" : strReset_Running_By = ""

            Dim int_Process_ID As Integer
            int_Process_ID = 0

            Try

                strSQL = ""
                ' Format_Date is a .NET date format applied to the document date. Format_Running's
                ' length is the width of the running number. Format_Document is the template with
                ' [Format_Date] and [Format_Running] tokens.
                strSQL = strSQL & " SELECT Process_ID,Format_Date,Format_Running,Format_Document,Sys_Key_Name,Reset_Running_By "
                strSQL = strSQL & " FROM ms_DocumentType_PrintPallet "
                strSQL = strSQL & " WHERE DocumentTypePrintPallet_Index ='" & Replace(pstrDocumentType_index, "'", "''") & "'"

                ' SQLServerCommand and DataAdapter are shared base-class members, so connection,
                ' transaction and text are set again before every fill. The transaction is also
                ' set on the adapter's SelectCommand, which is that same command.
                With SQLServerCommand
                    .Connection = Connection
                    .Transaction = myTrans
                    .CommandText = strSQL
                    .CommandTimeout = 0
                End With

                DataAdapter.SelectCommand = SQLServerCommand
                DataAdapter.SelectCommand.Transaction = myTrans
                DataAdapter.Fill(GEN_DOC, "GENDOC")

                ' Without a configuration row every format stays empty and int_Process_ID stays 0.
                ' That falls through to the Sy_AutoNumber query with an empty key.
                If (GEN_DOC.Tables("GENDOC").Rows.Count > 0) Then

                    Dim dr_GenDoc As DataRow
                    dr_GenDoc = GEN_DOC.Tables("GENDOC").Rows(0)

                    strFormat_Date = "" & dr_GenDoc("Format_Date").ToString
                    ' The date part is formatted once and reused for every candidate in the retry
                    ' loop, so only the running part changes between attempts.
                    strFormat_Date_Result = pdateDocument_Date.ToString(strFormat_Date)
                    strFormat_Running = "" & dr_GenDoc("Format_Running").ToString
                    strFormat_Document = "" & dr_GenDoc("Format_Document").ToString
                    strSys_Key_Name = "" & dr_GenDoc("Sys_Key_Name").ToString
                    strReset_Running_By = "" & dr_GenDoc("Reset_Running_By").ToString
                    ' Process_ID arrives as text and is converted to Integer by the assignment.
                    int_Process_ID = "" & dr_GenDoc("Process_ID").ToString

                End If

                Dim strTable, strField_No, strField_Date As String
                strTable = "" : strField_No = "" : strField_Date = ""

                ' Maps the process id to the table and number column that GetSQLAutoNumber scans.
                ' Unlisted ids leave all three names empty.
                Select Case int_Process_ID
                    Case 1  '--  Inbound Receive  --
                        strTable = "tb_Order"
                        strField_No = "Order_No"
                        strField_Date = "Order_Date"

                    Case 2
                        strTable = "tb_Withdraw"
                        strField_No = "Withdraw_No"
                        strField_Date = "Withdraw_Date"

                    Case 4
                        strTable = "tb_Adjust"
                        strField_No = "Adjust_No"
                        strField_Date = "Adjust_Date"

                    Case 5
                        strTable = "tb_TransferStatus"
                        strField_No = "TransferStatus_No"
                        strField_Date = "TransferStatus_Date"

                    Case 7
                        strTable = "tb_Packing"
                        strField_No = "Packing_No"
                        strField_Date = "Packing_Date"

                    Case 10
                        strTable = "tb_SalesOrder"
                        strField_No = "SalesOrder_No"
                        strField_Date = "SalesOrder_Date"

                    Case 16
                        strTable = "tb_AdvanceShipNotice"
                        strField_No = "AdvanceShipNotice_No"
                        strField_Date = "AdvanceShipNotice_Date"

                    Case 21
                        strTable = "tb_Invoice"
                        strField_No = "Invoice_No"
                        strField_Date = "Invoice_Date"

                    Case 201
                        strTable = "tb_MemoHeader"
                        strField_No = "Memo_Id"
                        strField_Date = "Memo_Date"

                    Case 202
                        strTable = "tb_ProductionOrder"
                        strField_No = "ProductionOrder_No"
                        strField_Date = "ProductionOrder_date"

                End Select

                ' An empty Sys_Key_Name means the running number is derived from existing
                ' documents. A non-empty one reads a counter row from Sy_AutoNumber instead.
                ' Process 7 is mapped above but missing from the list below, so with no key it
                ' takes the Sy_AutoNumber branch.
                If strSys_Key_Name = "" Then

                    Select Case int_Process_ID
                        Case 1, 2, 4, 5, 10, 16, 21, 201, 202
                            '  ##################################################################################################
                            '            การกำหนด             Y = กำหนดให้ Running เริ่มต้นที่ 1 ใหม่ทุกปี
                            'Reset_Running_By           M = กำหนดให้ Running เริ่มต้นที่ 1 ใหม่ทุกเดือน
                            '                                     ค่าอื่น ๆ ที่มิใช่ Y หรือ M หรือ ‘’ เริ่มต้น Running ที่ 1 ตลอดไป
                            '  ######################################################################################################

                            Dim int_Total_Length As Integer
                            Dim int_YM_Length As Integer
                            Dim int_Running_Length As Integer
                            Dim int_Y_Length As Integer
                            Dim int_Y_Start As Integer
                            Dim strY As String

                            int_Total_Length = 0
                            int_Running_Length = 0
                            int_YM_Length = 0
                            int_Y_Length = 0
                            int_Y_Start = 0
                            strY = "" ' -- เก็บค่าปีเพื่อนำไปตัดคำออกจากปี/เดือน เพื่อหาตำแหน่ง Digit ปี(ค.ศ.2 หลัก)

                            int_Running_Length = strFormat_Running.Length                   ' -- ความยาวของ Running
                            int_YM_Length = strFormat_Date.Length                           ' -- ความยาวของเดือน-ปี

                            ' With Format_Date "yyMM" and Format_Running "0000", this gives
                            ' running length 4, date length 4, total 8, strY "yy", year start 0
                            ' and year length 2.
                            int_Total_Length = strFormat_Date.Length + strFormat_Running.Length   ' -- รวมความยาว

                            strY = Replace(strFormat_Date, "M", "")
                            strY = Replace(strY, "m", "")
                            strY = Replace(strY, "D", "")
                            strY = Replace(strY, "d", "")

                            ' IndexOf finds the year tokens in the original format, e.g. 0 for
                            ' "yyMM" and 2 for "MMyy". GetSQLAutoNumber only checks whether the
                            ' value is 0.
                            int_Y_Start = strFormat_Date.IndexOf(strY)                      ' -- ตำแหน่งที่เริ่มของปี(ค.ศ. 2 หลัก)  เช่น 6 = YY/mm
                            int_Y_Length = strY.Length                                      ' -- ความยาวของปี(ค.ศ. 2 หลัก) เช่น 2 = YY/mm

                            '------------------------------------
                            '  หา Auto Number
                            '------------------------------------
                            strSQL = GetSQLAutoNumber(strTable, strField_No, strField_Date, pstrDocumentType_index, strReset_Running_By _
                                                        , pdateDocument_Date _
                                                        , int_Total_Length _
                                                        , int_Running_Length _
                                                        , int_YM_Length _
                                                        , int_Y_Length _
                                                        , int_Y_Start _
                                                        , strFormat_Date _
                                                        )
                        Case Else
                            '------------------------------------
                            '  หา Auto Number จาก Sy_AutoNumber
                            '------------------------------------
                            If pstrWhere <> "" Then
                                ' The key goes into the literal as it stands. pstrWhere is
                                ' appended after And, so it must be a complete SQL condition.
                                strSQL = "select * from Sy_AutoNumber where Sys_Key = '" & strSys_Key_Name & "'  And " & pstrWhere & ""
                            Else
                                strSQL = "select * from Sy_AutoNumber where Sys_Key = '" & strSys_Key_Name & "' "
                            End If

                    End Select
                Else

                    If pstrWhere <> "" Then
                        ' Same counter query as in the Case Else branch above, used whenever the
                        ' format row names a Sys_Key_Name, whatever the process id.
                        strSQL = "select * from Sy_AutoNumber where Sys_Key = '" & strSys_Key_Name & "'  And " & pstrWhere & ""
                    Else
                        strSQL = "select * from Sy_AutoNumber where Sys_Key = '" & strSys_Key_Name & "' "
                    End If

                End If

                With SQLServerCommand
                    .Connection = Connection
                    .Transaction = myTrans
                    .CommandText = strSQL
                    .CommandTimeout = 0
                End With
                DataAdapter.SelectCommand = SQLServerCommand
                DataAdapter.SelectCommand.Transaction = myTrans
                ' Adds GENDOCMAX to the same DataSet. For the derived query its first row holds
                ' the largest running number, and for Sy_AutoNumber it holds the counter row.
                DataAdapter.Fill(GEN_DOC, "GENDOCMAX")

                '------------------------------------------
                ' หาค่าว่าเดือนนี้เคยมีการ ออก Auto Number ไปแล้วหรือยัง
                '------------------------------------------
                If GEN_DOC.Tables("GENDOCMAX").Rows.Count > 0 Then

                    Dim dr_GenDocMax As DataRow
                    dr_GenDocMax = GEN_DOC.Tables("GENDOCMAX").Rows(0)

                    If strSys_Key_Name = "" Then

                        Dim strMax_No As String : strMax_No = ""
                        strMax_No = "" & dr_GenDocMax("Max_No").ToString
                        If strMax_No <> "" Then

                            ' Takes the running-width tail of Max_No, treats non-numeric text as 0
                            ' and adds 1. VB converts the string for the addition, so "0015" + 1
                            ' gives "16", which is left-padded with zeros to the width: "0016".
                            strFormat_Running_Result = Right(strMax_No, strFormat_Running.Length)
                            If Not IsNumeric(strFormat_Running_Result) Then
                                strFormat_Running_Result = 0
                            End If
                            strFormat_Running_Result = strFormat_Running_Result + 1
                            strFormat_Running_Result = StrDup(strFormat_Running.Length - strFormat_Running_Result.Length, "0") & strFormat_Running_Result

                        Else

                            ' If the row's Max_No is empty, numbering starts at 1 padded to the
                            ' width, e.g. "00001" for five characters. An empty Format_Running is
                            ' treated as four characters, giving "0001".
                            If strFormat_Running = "" Then
                                strFormat_Running = "xxxx"
                            End If

                            strFormat_Running_Result = StrDup(strFormat_Running.Length - 1, "0") & "1"

                        End If

                    Else

                        ' Counter mode adds 1 to Sys_Value and formats it with one "0" placeholder
                        ' per Format_Running character, so 41 becomes "0042" for width 4. The
                        ' value is written back through Sy_AutoNumber.UpdateSys_Value before the
                        ' duplicate check runs.
                        lngMax_No = dr_GenDocMax("Sys_Value").ToString + 1
                        strFormat_Running_Result = lngMax_No.ToString(StrDup(strFormat_Running.Length, "0"))

                        Dim cls_Sy_AutoNumber As New WMS_STD_Formula.Sy_AutoNumber
                        cls_Sy_AutoNumber.UpdateSys_Value(strSys_Key_Name, lngMax_No)               '-----------  เพื่อ UpDate ค่าใหม่

                    End If

                End If

                ' Without a Format_Document template the result stays empty, whatever running
                ' number was computed.
                If strFormat_Document <> "" Then

                    Dim strResult As String
                    strResult = ""

                    ' When GENDOCMAX had no row, the running part is still empty here and becomes
                    ' 1 padded to the width, e.g. "0001".
                    If strFormat_Running_Result = "" Then
                        strFormat_Running_Result = 0
                        strFormat_Running_Result = strFormat_Running_Result + 1
                        strFormat_Running_Result = StrDup(strFormat_Running.Length - strFormat_Running_Result.Length, "0") & strFormat_Running_Result
                    End If
                    ' Token replacement, e.g. template "PP[Format_Date][Format_Running]" with
                    ' "2403" and "0016" yields "PP24030016".
                    strResult = Replace(strFormat_Document, "[Format_Date]", strFormat_Date_Result)
                    strResult = Replace(strResult, "[Format_Running]", strFormat_Running_Result)

                    strFormat_Docment_Result = strResult

                End If

                '-------------------------------------
                'Check Running Number Insert 
                '-------------------------------------

                Const conIntYear As Integer = 2

                ' Auto_DocumentType_Number_Reset returns False when the number already exists in
                ' its table. Retries only run when GENDOCMAX had a row. Otherwise the first
                ' candidate is returned as is.
                If Auto_DocumentType_Number_Reset(pstrDocumentType_index, strFormat_Docment_Result, "") = False Then

                    If (GEN_DOC.Tables("GENDOCMAX").Rows.Count > 0) Then

                        Dim dr_GenDocMax As DataRow
                        dr_GenDocMax = GEN_DOC.Tables("GENDOCMAX").Rows(0)
                        Dim Connect As Boolean
                        Connect = False
                        Dim intY As Integer
                        ' The offset starts at 2 because max + 1 was already tried. Each pass
                        ' recomputes from the same GENDOCMAX row, so Max_No 15 gives 0017, then
                        ' 0018, and so on until the check passes.
                        intY = conIntYear

                        Do While Connect = False

                            If strSys_Key_Name = "" Then
                                Dim strMax_No As String : strMax_No = ""
                                strMax_No = "" & dr_GenDocMax("Max_No").ToString
                                If strMax_No <> "" Then
                                    strFormat_Running_Result = Right(strMax_No, strFormat_Running.Length)
                                    If Not IsNumeric(strFormat_Running_Result) Then
                                        strFormat_Running_Result = 0
                                    End If
                                    ' Adds the offset instead of 1, e.g. Max_No "0015" with offset
                                    ' 3 gives "0018".
                                    strFormat_Running_Result = strFormat_Running_Result + intY
                                    strFormat_Running_Result = StrDup(strFormat_Running.Length - strFormat_Running_Result.Length, "0") & strFormat_Running_Result
                                Else

                                    If strFormat_Running = "" Then
                                        strFormat_Running = "xxxx"
                                    End If

                                    ' With an empty Max_No the candidate is the offset itself,
                                    ' formatted to the width, e.g. 2 -> "0002".
                                    strFormat_Running_Result = intY.ToString(StrDup(strFormat_Running.Length, "0"))

                                End If
                            Else

                                ' In counter mode each pass writes Sys_Value + offset back to
                                ' Sy_AutoNumber, so the stored counter ends at the value finally
                                ' returned.
                                lngMax_No = dr_GenDocMax("Sys_Value").ToString + intY
                                strFormat_Running_Result = lngMax_No.ToString(StrDup(strFormat_Running.Length, "0"))

                                Dim cls_Sy_AutoNumber As New WMS_STD_Formula.Sy_AutoNumber
                                cls_Sy_AutoNumber.UpdateSys_Value(strSys_Key_Name, lngMax_No)               '-----------  เพื่อ UpDate ค่าใหม่

                            End If

                            If strFormat_Document <> "" Then

                                Dim strResult As String
                                strResult = ""

                                If strFormat_Running_Result = "" Then
                                    strFormat_Running_Result = 0
                                    strFormat_Running_Result = strFormat_Running_Result + 1
                                    strFormat_Running_Result = StrDup(strFormat_Running.Length - strFormat_Running_Result.Length, "0") & strFormat_Running_Result
                                End If
                                ' Rebuilds the full number from the unchanged date part and the
                                ' new running part.
                                strResult = Replace(strFormat_Document, "[Format_Date]", strFormat_Date_Result)
                                strResult = Replace(strResult, "[Format_Running]", strFormat_Running_Result)

                                strFormat_Docment_Result = strResult

                            End If

                            ' The offset is raised only after the candidate is built, so the next
                            ' pass tries one higher.
                            intY = intY + 1

                            ' Each check calls connectDB and begins its own transaction on the
                            ' inherited Connection, not on the myTrans passed to this method.
                            Connect = Auto_DocumentType_Number_Reset(pstrDocumentType_index, strFormat_Docment_Result, "")
                        Loop
                    End If

                End If

                ' Returns the last candidate that passed the check, or the first candidate when no
                ' retry ran.
                Return strFormat_Docment_Result

            Catch ex As Exception

                Throw ex

            End Try

        Finally

            ' Clears the local DataSet reference on every exit path, including rethrown errors.
            GEN_DOC = Nothing

        End Try
    End Function

    ''' <summary>
    ''' Checks whether pstrDocument_No is already used. Returns True when no matching row exists or
    ''' the type has no configuration row, and False when a row matches. A non-empty
    ''' pstrDocument_Index leaves that document's own row out, so an existing document can keep its
    ''' number.
    ''' </summary>
    Public Function Auto_DocumentType_Number_Reset(ByVal pstrDocumentType_index As String _
                                                    , ByVal pstrDocument_No As String _
                                                    , ByVal pstrDocument_Index As String) As Boolean

        '-----------------------------------
        'Check Dubplicae Running Number 
        '-----------------------------------

        Dim GEN_DOC As New DataSet
        ' Opens the inherited connection and starts a transaction covering both reads. The Finally
        ' disconnects whatever the outcome.
        connectDB()
        Dim myTrans As SqlClient.SqlTransaction
        myTrans = Connection.BeginTransaction
        SQLServerCommand.Transaction = myTrans

        Try

            Dim strSQL, strSQL_Max As String
            strSQL = "" : strSQL_Max = ""
            Dim int_Process_ID As Integer
            int_Process_ID = 0

            Try

                strSQL = ""
                strSQL = strSQL & " SELECT Process_ID,Format_Date,Format_Running,Format_Document,Sys_Key_Name,Reset_Running_By "
                strSQL = strSQL & " FROM ms_DocumentType_PrintPallet "
                strSQL = strSQL & " WHERE DocumentTypePrintPallet_Index ='" & Replace(pstrDocumentType_index, "'", "''") & "'"

                With SQLServerCommand
                    .Connection = Connection
                    .Transaction = myTrans
                    .CommandText = strSQL
                    .CommandTimeout = 0
                End With

                DataAdapter.SelectCommand = SQLServerCommand
                DataAdapter.SelectCommand.Transaction = myTrans
                DataAdapter.Fill(GEN_DOC, "CHKDOC")

                If (GEN_DOC.Tables("CHKDOC").Rows.Count > 0) Then

                    Dim dr_GenDoc As DataRow
                    dr_GenDoc = GEN_DOC.Tables("CHKDOC").Rows(0)

                    int_Process_ID = "" & dr_GenDoc("Process_ID").ToString

                    Dim strTable, strField_No, strField_Date, strField_Index As String
                    strTable = "" : strField_No = "" : strField_Date = "" : strField_Index = ""

                    ' Only process ids 1, 21 and 201 name a table here. For process 1 the check
                    ' looks in tb_ProductionOrderTAG, the table Auto_DocumentType_Number_NT
                    ' numbers, while Auto_DocumentType_Number scans tb_Order for that id.
                    Select Case int_Process_ID

                        Case 1  '--  Inbound postputaway  --
                            strTable = "tb_ProductionOrderTAG"
                            strField_No = "ProductionOrderTAG_No"
                            strField_Date = "ProductionOrder_Date"
                            strField_Index = "ProductionOrderTAG_Index"

                        Case 21
                            strTable = "tb_Invoice"
                            strField_No = "Invoice_No"
                            strField_Date = "Invoice_Date"
                            strField_Index = "Invoice_Index"

                        Case 201
                            strTable = "tb_MemoHeader"
                            strField_No = "Memo_Id"
                            strField_Date = "Memo_Date"
                            strField_Index = "Memo_Index"

                    End Select

                    ' The number and index values are quoted by GetSQLCHKAutoNumber. The table and
                    ' column names come from the mapping above.
                    strSQL = GetSQLCHKAutoNumber(strTable, strField_No, pstrDocument_No, strField_Index, pstrDocument_Index)

                    With SQLServerCommand
                        .Connection = Connection
                        .Transaction = myTrans
                        .CommandText = strSQL
                        .CommandTimeout = 0
                    End With
                    DataAdapter.SelectCommand = SQLServerCommand
                    DataAdapter.SelectCommand.Transaction = myTrans
                    DataAdapter.Fill(GEN_DOC, "DUPDOC")        '----------  เพื่อทดสอบว่าซ้ำไหม

                    ' Any row means the number is taken, and the method returns False at once,
                    ' before the Commit below.
                    If GEN_DOC.Tables("DUPDOC").Rows.Count > 0 Then
                        Return False
                    End If

                End If

                ' Reached when no duplicate was found or no configuration row exists. Both reads
                ' are committed and True is returned.
                myTrans.Commit()
                Return True

            Catch ex As Exception
                ' Any failure rolls back this method's own transaction and is rethrown to the
                ' generator that called it.
                myTrans.Rollback()
                Throw ex

            End Try

        Finally

            disconnectDB()
            GEN_DOC = Nothing

        End Try

    End Function

    ''' <summary>
    ''' Builds the duplicate lookup. tb_Invoice, Invoice_No, "IV0001", Invoice_Index and "X" give:
    ''' select * from tb_Invoice WHERE Invoice_No='IV0001' AND Invoice_Index &lt;&gt; 'X'.
    ''' </summary>
    Private Function GetSQLCHKAutoNumber(ByVal pstrTable As String _
                                        , ByVal pstrField_No As String _
                                        , ByVal pstrDocument_No As String _
                                        , ByVal pstrField_Index As String _
                                        , ByVal pstrDocument_Index As String) As String

        Dim strSQL As String
        strSQL = ""

        strSQL = " select * "
        strSQL = strSQL & "  from " & pstrTable
        strSQL = strSQL & "  WHERE " & pstrField_No & "='" & Replace(pstrDocument_No, "'", "''") & "'"

        ' An empty document index stands for a new document, so every row with that number counts.
        ' Otherwise the document's own row is excluded.
        If pstrDocument_Index <> "" Then
            strSQL = strSQL & "   AND " & pstrField_Index & " <> '" & Replace(pstrDocument_Index, "'", "''") & "'"
        End If

        Return strSQL

    End Function

    ''' <summary>
    ''' Same generation and retry flow as Auto_DocumentType_Number, but it takes no connection or
    ''' transaction. It uses the inherited Connection as it stands, sets no transaction on the
    ''' command, and does not call connectDB itself.
    ''' </summary>
    Public Function Auto_DocumentType_Number_NT(ByVal pstrDocumentType_index As String _
                                                , ByVal pdateDocument_Date As Date _
                                                , ByVal pstrWhere As String _
                                                )

        Dim GEN_DOC As New DataSet
        Try

            Dim strSQL, strSQL_Max As String
            strSQL = "" : strSQL_Max = ""

            Dim lngMax_No As Integer
            lngMax_No = 0

            Dim strFormat_Date, strFormat_Running, strFormat_Document, strFormat_Docment_Result, strFormat_Date_Result, strFormat_Running_Result As String
            strFormat_Date = "" : strFormat_Running = "" : strFormat_Document = "" : strFormat_Docment_Result = "" : strFormat_Running_Result = "" : strFormat_Date_Result = ""

            Dim strSys_Key_Name, strReset_Running_By As String
            strSys_Key_Name = "" : strReset_Running_By = ""

            Dim int_Process_ID As Integer
            int_Process_ID = 0

            Try

                strSQL = ""
                strSQL = strSQL & " SELECT Process_ID,Format_Date,Format_Running,Format_Document,Sys_Key_Name,Reset_Running_By "
                strSQL = strSQL & " FROM ms_DocumentType_PrintPallet "
                strSQL = strSQL & " WHERE DocumentTypePrintPallet_Index ='" & Replace(pstrDocumentType_index, "'", "''") & "'"

                ' Unlike the transactional version, only connection, text and timeout are set on
                ' the shared command.
                With SQLServerCommand
                    .Connection = Connection
                    .CommandText = strSQL
                    .CommandTimeout = 0
                End With

                DataAdapter.SelectCommand = SQLServerCommand
                DataAdapter.Fill(GEN_DOC, "GENDOC")

                If (GEN_DOC.Tables("GENDOC").Rows.Count > 0) Then

                    Dim dr_GenDoc As DataRow
                    dr_GenDoc = GEN_DOC.Tables("GENDOC").Rows(0)

                    strFormat_Date = "" & dr_GenDoc("Format_Date").ToString
                    strFormat_Date_Result = pdateDocument_Date.ToString(strFormat_Date)
                    strFormat_Running = "" & dr_GenDoc("Format_Running").ToString
                    strFormat_Document = "" & dr_GenDoc("Format_Document").ToString
                    strSys_Key_Name = "" & dr_GenDoc("Sys_Key_Name").ToString
                    strReset_Running_By = "" & dr_GenDoc("Reset_Running_By").ToString
                    int_Process_ID = "" & dr_GenDoc("Process_ID").ToString

                End If

                Dim strTable, strField_No, strField_Date As String
                strTable = "" : strField_No = "" : strField_Date = ""

                ' Only process 1 is mapped, to the same table Auto_DocumentType_Number_Reset
                ' checks for process 1, so the retry loop compares against the table being
                ' numbered.
                Select Case int_Process_ID

                    Case 1  '-- Production  --
                        strTable = "tb_ProductionOrderTAG"
                        strField_No = "ProductionOrderTAG_No"
                        strField_Date = "ProductionOrder_Date"

                End Select

                ' Any non-empty Sys_Key_Name, or any process other than 1, reads the Sy_AutoNumber
                ' counter instead of scanning tb_ProductionOrderTAG.
                If strSys_Key_Name = "" Then

                    Select Case int_Process_ID
                        Case 1
                            '  ##################################################################################################
                            '            การกำหนด             Y = กำหนดให้ Running เริ่มต้นที่ 1 ใหม่ทุกปี
                            'Reset_Running_By           M = กำหนดให้ Running เริ่มต้นที่ 1 ใหม่ทุกเดือน
                            '                                     ค่าอื่น ๆ ที่มิใช่ Y หรือ M หรือ ‘’ เริ่มต้น Running ที่ 1 ตลอดไป
                            '  ######################################################################################################

                            Dim int_Total_Length As Integer
                            Dim int_YM_Length As Integer
                            Dim int_Running_Length As Integer
                            Dim int_Y_Length As Integer
                            Dim int_Y_Start As Integer
                            Dim strY As String

                            int_Total_Length = 0
                            int_Running_Length = 0
                            int_YM_Length = 0
                            int_Y_Length = 0
                            int_Y_Start = 0
                            strY = "" ' -- เก็บค่าปีเพื่อนำไปตัดคำออกจากปี/เดือน เพื่อหาตำแหน่ง Digit ปี(ค.ศ.2 หลัก)

                            int_Running_Length = strFormat_Running.Length                   ' -- ความยาวของ Running
                            int_YM_Length = strFormat_Date.Length                           ' -- ความยาวของเดือน-ปี

                            ' Same length derivation as in Auto_DocumentType_Number. "yyMM" plus
                            ' "0000" gives a total of 8, a year start of 0 and a year length of 2.
                            int_Total_Length = strFormat_Date.Length + strFormat_Running.Length   ' -- รวมความยาว

                            strY = Replace(strFormat_Date, "M", "")
                            strY = Replace(strY, "m", "")
                            strY = Replace(strY, "D", "")
                            strY = Replace(strY, "d", "")

                            int_Y_Start = strFormat_Date.IndexOf(strY)                      ' -- ตำแหน่งที่เริ่มของปี(ค.ศ. 2 หลัก)  เช่น 6 = YY/mm
                            int_Y_Length = strY.Length                                      ' -- ความยาวของปี(ค.ศ. 2 หลัก) เช่น 2 = YY/mm

                            '------------------------------------
                            '  หา Auto Number
                            '------------------------------------
                            strSQL = GetSQLAutoNumber(strTable, strField_No, strField_Date, pstrDocumentType_index, strReset_Running_By _
                                                        , pdateDocument_Date _
                                                        , int_Total_Length _
                                                        , int_Running_Length _
                                                        , int_YM_Length _
                                                        , int_Y_Length _
                                                        , int_Y_Start _
                                                        , strFormat_Date _
                                                        )
                        Case Else
                            '------------------------------------
                            '  หา Auto Number จาก Sy_AutoNumber
                            '------------------------------------
                            If pstrWhere <> "" Then
                                ' pstrWhere must be a full SQL condition, since it follows And
                                ' directly.
                                strSQL = "select * from Sy_AutoNumber where Sys_Key = '" & strSys_Key_Name & "'  And " & pstrWhere & ""
                            Else
                                strSQL = "select * from Sy_AutoNumber where Sys_Key = '" & strSys_Key_Name & "' "
                            End If


                    End Select
                Else
                    If pstrWhere <> "" Then
                        strSQL = "select * from Sy_AutoNumber where Sys_Key = '" & strSys_Key_Name & "'  And " & pstrWhere & ""
                    Else
                        strSQL = "select * from Sy_AutoNumber where Sys_Key = '" & strSys_Key_Name & "' "
                    End If
                End If

                With SQLServerCommand
                    .Connection = Connection
                    .CommandText = strSQL
                    .CommandTimeout = 0
                End With
                DataAdapter.SelectCommand = SQLServerCommand
                ' The first row of GENDOCMAX is either the largest running number or the counter
                ' row, as in the transactional version.
                DataAdapter.Fill(GEN_DOC, "GENDOCMAX")

                '------------------------------------------
                ' หาค่าว่าเดือนนี้เคยมีการ ออก Auto Number ไปแล้วหรือยัง
                '------------------------------------------
                If GEN_DOC.Tables("GENDOCMAX").Rows.Count > 0 Then

                    Dim dr_GenDocMax As DataRow
                    dr_GenDocMax = GEN_DOC.Tables("GENDOCMAX").Rows(0)

                    If strSys_Key_Name = "" Then

                        Dim strMax_No As String : strMax_No = ""
                        strMax_No = "" & dr_GenDocMax("Max_No").ToString
                        If strMax_No <> "" Then

                            strFormat_Running_Result = Right(strMax_No, strFormat_Running.Length)
                            If Not IsNumeric(strFormat_Running_Result) Then
                                strFormat_Running_Result = 0
                            End If
                            ' Same increment and zero padding as above: "0099" + 1 gives "100",
                            ' padded to "0100" for width 4.
                            strFormat_Running_Result = strFormat_Running_Result + 1
                            strFormat_Running_Result = StrDup(strFormat_Running.Length - strFormat_Running_Result.Length, "0") & strFormat_Running_Result

                        Else

                            If strFormat_Running = "" Then
                                strFormat_Running = "xxxx"
                            End If

                            strFormat_Running_Result = StrDup(strFormat_Running.Length - 1, "0") & "1"

                        End If

                    Else

                        ' Counter mode writes Sys_Value + 1 back through UpdateSys_Value before
                        ' the duplicate check runs.
                        lngMax_No = dr_GenDocMax("Sys_Value").ToString + 1
                        strFormat_Running_Result = lngMax_No.ToString(StrDup(strFormat_Running.Length, "0"))

                        Dim cls_Sy_AutoNumber As New WMS_STD_Formula.Sy_AutoNumber
                        cls_Sy_AutoNumber.UpdateSys_Value(strSys_Key_Name, lngMax_No)               '-----------  เพื่อ UpDate ค่าใหม่

                    End If

                End If

                If strFormat_Document <> "" Then

                    Dim strResult As String
                    strResult = ""

                    If strFormat_Running_Result = "" Then
                        ' With no GENDOCMAX row the running part becomes 1 padded to the
                        ' Format_Running width.
                        strFormat_Running_Result = 0
                        strFormat_Running_Result = strFormat_Running_Result + 1
                        strFormat_Running_Result = StrDup(strFormat_Running.Length - strFormat_Running_Result.Length, "0") & strFormat_Running_Result
                    End If
                    strResult = Replace(strFormat_Document, "[Format_Date]", strFormat_Date_Result)
                    strResult = Replace(strResult, "[Format_Running]", strFormat_Running_Result)

                    strFormat_Docment_Result = strResult

                End If

                '-------------------------------------
                'Check Running Number Insert 
                '-------------------------------------

                Const conIntYear As Integer = 2

                ' Retries only when the check reports a duplicate and GENDOCMAX had a row.
                If Auto_DocumentType_Number_Reset(pstrDocumentType_index, strFormat_Docment_Result, "") = False Then

                    If (GEN_DOC.Tables("GENDOCMAX").Rows.Count > 0) Then

                        Dim dr_GenDocMax As DataRow
                        dr_GenDocMax = GEN_DOC.Tables("GENDOCMAX").Rows(0)
                        Dim Connect As Boolean
                        Connect = False
                        Dim intY As Integer
                        ' Starts at 2 since max + 1 has just been tried. Each pass adds the next
                        ' offset to the same stored maximum.
                        intY = conIntYear

                        Do While Connect = False

                            If strSys_Key_Name = "" Then
                                Dim strMax_No As String : strMax_No = ""
                                strMax_No = "" & dr_GenDocMax("Max_No").ToString
                                If strMax_No <> "" Then
                                    strFormat_Running_Result = Right(strMax_No, strFormat_Running.Length)
                                    If Not IsNumeric(strFormat_Running_Result) Then
                                        strFormat_Running_Result = 0
                                    End If
                                    ' Max_No "0015" with offset 2 gives "0017", with offset 3
                                    ' "0018".
                                    strFormat_Running_Result = strFormat_Running_Result + intY
                                    strFormat_Running_Result = StrDup(strFormat_Running.Length - strFormat_Running_Result.Length, "0") & strFormat_Running_Result
                                Else

                                    If strFormat_Running = "" Then
                                        strFormat_Running = "xxxx"
                                    End If

                                    strFormat_Running_Result = intY.ToString(StrDup(strFormat_Running.Length, "0"))

                                End If
                            Else

                                ' Each pass also writes the counter back, so Sy_AutoNumber ends at
                                ' the number returned.
                                lngMax_No = dr_GenDocMax("Sys_Value").ToString + intY
                                strFormat_Running_Result = lngMax_No.ToString(StrDup(strFormat_Running.Length, "0"))

                                Dim cls_Sy_AutoNumber As New WMS_STD_Formula.Sy_AutoNumber
                                cls_Sy_AutoNumber.UpdateSys_Value(strSys_Key_Name, lngMax_No)               '-----------  เพื่อ UpDate ค่าใหม่

                            End If

                            If strFormat_Document <> "" Then

                                Dim strResult As String
                                strResult = ""

                                If strFormat_Running_Result = "" Then
                                    strFormat_Running_Result = 0
                                    strFormat_Running_Result = strFormat_Running_Result + 1
                                    strFormat_Running_Result = StrDup(strFormat_Running.Length - strFormat_Running_Result.Length, "0") & strFormat_Running_Result
                                End If
                                ' Reassembles the number from the fixed date part and the new
                                ' running part.
                                strResult = Replace(strFormat_Document, "[Format_Date]", strFormat_Date_Result)
                                strResult = Replace(strResult, "[Format_Running]", strFormat_Running_Result)

                                strFormat_Docment_Result = strResult

                            End If

                            intY = intY + 1

                            ' Loops until Auto_DocumentType_Number_Reset finds no row with the
                            ' candidate number.
                            Connect = Auto_DocumentType_Number_Reset(pstrDocumentType_index, strFormat_Docment_Result, "")
                        Loop
                    End If

                End If

                ' Returns an empty string when the type has no Format_Document.
                Return strFormat_Docment_Result

            Catch ex As Exception

                Throw ex

            End Try

        Finally

            GEN_DOC = Nothing

        End Try
    End Function

    ''' <summary>
    ''' Returns the highest Pallet_Seq of the production order in tb_ProductionOrderTAG plus 1, so 3
    ''' gives 4. SetSQLString, SetCommandType and SetEXEC_TYPE are set before connectDB and
    ''' EXEC_Command so the base class runs the text and keeps one scalar, read through
    ''' GetScalarOutput.
    ''' </summary>
    Public Function GenPallet_Seq(ByVal pProductionOrder_Index As String) As Integer

        Try

            GenPallet_Seq = 0
            Dim strSQL As String
            strSQL = ""
            ' The production order index is quoted with single quotes doubled.
            strSQL = " SELECT MAX(Pallet_Seq) from tb_ProductionOrderTAG WHERE ProductionOrder_Index = '" & Replace(pProductionOrder_Index, "'", "''") & "' "

            SetSQLString = strSQL
            SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.adCmdText
            SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.ScalarValue

            connectDB()
            EXEC_Command()

            ' When GetScalarOutput equals Nothing the base is 0, so the first pallet of an order
            ' gets sequence 1.
            If GetScalarOutput = Nothing Then
                GenPallet_Seq = 0
            Else
                GenPallet_Seq = GetScalarOutput
            End If
            ' The increment applies on both branches. An existing maximum of 7 returns 8.
            GenPallet_Seq = GenPallet_Seq + 1

            Return GenPallet_Seq
        Catch ex As Exception
            Throw ex
        Finally
            ' disconnectDB runs whether the query succeeds or throws.
            disconnectDB()
        End Try

    End Function

#End Region ' --- 

#Region " -FUNC- "

#End Region

End Class
