' Shared helpers plus one database check. To_Date turns a date value into a year-month-day string
' and shifts years above 2500 down by 543. ConvertFileToByte loads a whole file into a byte array,
' and the two key-press handlers filter keystrokes for numeric entry. ThaiBaht spells an amount in
' Thai words by calling NumberToText once for the whole part and once for the two decimal digits.
' The instance method CHK_EXCEPTION_ERROR uses the inherited SQL Server command members to run a
' stored procedure, and does so only when the instance's mode is Chk, which the constructor sets
' by default.
Imports WMS_STD_Formula
Imports WMS_STD_Formula.W_Module
Imports System.Data.SqlClient
Imports System.Web
Imports System.Web.HttpServerUtility
Imports System.IO
Imports System.IO.FileStream

Public Class W_Function
    Inherits DBType_SQLServer
    ''' <summary>
    ''' Decides whether CHK_EXCEPTION_ERROR queries the database; it is set through Current_Chk or
    ''' the constructor.
    ''' </summary>
    Private _Current_Chk As enmChkException

    Public Enum enmChkException As Integer
        nonChk = 0
        Chk = 1
        ''' <summary>
        ''' Close shares Chk's value 1, so an instance built with Close runs the check exactly as
        ''' Chk does.
        ''' </summary>
        Close = Chk
    End Enum

    Public Property Current_Chk() As enmChkException
        Set(ByVal value As enmChkException)
            _Current_Chk = value
        End Set
        Get
            Return _Current_Chk
        End Get
    End Property


    Public Sub New(Optional ByVal penmChkException As enmChkException = enmChkException.Chk)
        Current_Chk = penmChkException
    End Sub



    ''' <summary>
    ''' Maps three fixed department index strings to "1", "2" and "3"; every other value gives
    ''' "ALL".
    ''' </summary>
    Shared Function WF_HDC_SEL_WH(ByVal pstrDepartment_Index As String) As String

        Select Case pstrDepartment_Index
            Case "0010000000008"
                Return "1"
            Case "0010000000009"
                Return "2"
            Case "0010000000010"
                Return "3"
            Case Else
                Return "ALL"
        End Select

    End Function

    ''' <summary>
    ''' Returns year-month-day with no zero padding, e.g. day 5, month 3, year 2567 gives
    ''' "2024-3-5"; any exception is rethrown.
    ''' </summary>
    Public Shared Function To_Date(ByVal dDate As Object) As String
        Dim strDateTime As String
        Dim strDay As String
        Dim strMonth As String
        Dim strYear As String
        Try


            ' รับเข้า Date แยกเอา ปี เดือน วัน แล้ว Re Format เป็น yyyy-mm-dd

            If Not IsDate(dDate) Then
                ' A non-date input falls back to DateTime's default value, so the parts are read
                ' from that instead of raising an error.
                strDateTime = CType(New DateTime, String)
            Else
                strDateTime = CType(dDate, String)
            End If
            strMonth = Month(strDateTime)
            strDay = DateAndTime.Day(strDateTime)
            strYear = Year(strDateTime)

            'ถ้าปีเป็น พ.ศ. ให้แปลงเป็น คศ. ก่อน
            If strYear > 2500 Then
                ' 2567 - 543 = 2024; a year of exactly 2500 is left unchanged.
                strYear = strYear - 543
            End If
            strDateTime = strYear & "-" & strMonth & "-" & strDay

            To_Date = strDateTime
            Return strDateTime
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Opens the file read-only and returns all its bytes; a missing or locked file raises the
    ''' FileStream exception, which is rethrown.
    ''' </summary>
    Public Shared Function ConvertFileToByte(ByVal pstrFileName As String) As Byte()

        Try


            Dim fs As FileStream
            Dim intFileSize As Integer
            Dim binRdr As BinaryReader
            Dim bytDocument() As Byte

            fs = New System.IO.FileStream(CStr(pstrFileName), System.IO.FileMode.Open, System.IO.FileAccess.Read)
            ' Convert.ToInt32 throws OverflowException for a file longer than Integer.MaxValue
            ' bytes.
            intFileSize = System.Convert.ToInt32(fs.Length)

            binRdr = New BinaryReader(fs)

            ReDim bytDocument(intFileSize)
            ' ReadBytes returns a new array sized to what was read, which replaces the array
            ' allocated by ReDim.
            bytDocument = binRdr.ReadBytes(binRdr.BaseStream.Length)
            fs.Close()
            binRdr.Close()

            Return bytDocument
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Lets digits 0-9 (codes 48-57), Enter (13) and Backspace (8) through; setting Handled for any
    ''' other key stops the character from reaching the control.
    ''' </summary>
    Public Shared Sub editingcontrol_INT_Keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try
            Select Case Asc(e.KeyChar)
                Case 48 To 57

                Case 13, 8

                Case Else
                    e.Handled = True
            End Select

        Catch ex As Exception
            Throw ex
        End Try


    End Sub
    Public Shared Sub editingcontrol_Decimal_Keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try
            Select Case Asc(e.KeyChar)
                Case 48 To 57

                ' Same filter as the integer handler, with the period (46) added so a decimal
                ' point can be typed.
                Case 13, 8, 46

                Case Else
                    e.Handled = True
            End Select
        Catch ex As Exception
            Throw ex
        End Try


    End Sub

    ''' <summary>
    ''' Spells the whole baht and then the satang from the two decimal places, e.g. 1230.75 gives
    ''' the words for 1230, the baht word, the words for 75 and the satang word.
    ''' </summary>
    Public Shared Function ThaiBaht(ByVal pAmount As Double) As String

        Dim strBaht As String
        Dim strSatang As String
        If pAmount = 0 Then
            Return "ศูนย์บาทถ้วน"
        End If
        ' The "0.00" part means the last two characters are always the decimals and everything
        ' before the dot is the whole amount.
        Dim strAmount As String = Format(pAmount, "###0.00")
        '1230.75  => 75
        strSatang = Mid(strAmount, Len(strAmount) - 1, 2)

        'รับเอา จำนวนเต็ม
        '1230.75 => 1230
        strAmount = Mid(strAmount, 1, Len(strAmount) - 3)


        ' The strings are passed where a Double is expected, so "1230" and "75" become numbers,
        ' and a satang string "05" becomes 5.
        strBaht = NumberToText(strAmount)

        ' For "00" the numeric compare is false, so the text ends with the exact-baht wording and
        ' has no satang part.
        If strSatang <> 0 Then
            strSatang = NumberToText(strSatang)
        Else
            strSatang = ""
        End If

        If strSatang.Trim = "" Then
            strBaht &= "บาทถ้วน"
        Else
            strBaht &= "บาท" & strSatang & "สตางค์"
        End If

        Return strBaht
    End Function
    ''' <summary>
    ''' Spells a whole number in Thai by reading its digits from the rightmost one and choosing each
    ''' word from the digit's place, e.g. 21 yields the special final-one form preceded by the
    ''' special form for a tens digit of two.
    ''' </summary>
    Private Shared Function NumberToText(ByVal pAmount As Double) As String
        'แปลงข้อความ
        Dim WordNumber() As String = {"", "หนึ่ง", "สอง", "สาม", "สี่", "ห้า", "หก", "เจ็ด", "แปด", "เก้า", "สิบ"}
        Dim WordPosition() As String = {"", "สิบ", "ร้อย", "พัน", "หมื่น", "แสน", "ล้าน"}
        'เก็บผลลัพธ์เป็นข้อความ
        Dim ResultText As String = ""
        Dim DigitText As String = ""
        Dim NumberText As String = ""
        Dim Digi As Integer = 0
        Dim n, p As Integer
        Dim Str As String
        'ความยาวของข้อความ(จำนวน หลัก)
        NumberText = pAmount.ToString
        n = Len(NumberText)
        'ลูปเอาทีละตัวที่ละหลัก
        For p = 0 To n - 1
            'ถ้าหลักเกิน6 (ต้องเป็น 1,000,000) หลักที่ 6 100^6 = 1,000,000
            Digi = p - (6 * ((p - 1) \ 6))
            ' Digi is the place within a six-digit group: p values 0 to 6 give 0 to 6, p 7 gives 1
            ' and p 12 gives 6, so the millions word recurs every six digits; Str is the digit p
            ' places from the right.
            Str = Mid(NumberText, Len(NumberText) - p, 1)
            DigitText = ""
            Select Case Digi
                Case 0
                    ' A units 1 uses the special final-one word only when the number has more than
                    ' one digit, so 1 reads as one but 21 ends in the special form.
                    If Str = "1" And n > 1 Then
                        DigitText = "เอ็ด"
                    ElseIf Str <> "0" Then 'ถ้าเท่ากับ 0 ให้เป็นค่าว่างให้หมด
                        DigitText = WordNumber(Str)
                    End If
                Case 1
                    If Str = "1" Then
                        ' A tens digit 1 is the tens word alone, and a 2 gets its own prefix.
                        DigitText = WordPosition(Digi)
                    ElseIf Str = "2" Then
                        DigitText = "ยี่" & WordPosition(Digi)
                    ElseIf Str <> "0" Then 'ถ้าเท่ากับ 0 ให้เป็นค่าว่างให้หมด
                        DigitText = WordNumber(Str) & WordPosition(Digi)
                    End If
                Case 2, 3, 4, 5
                    If Str <> "0" Then 'ถ้าเท่ากับ 0 ให้เป็นค่าว่างให้หมด
                        DigitText = WordNumber(Str) & WordPosition(Digi)
                    End If
                Case 6
                    ' At a millions place the millions word is written even for a zero digit, so
                    ' 10000000 still contains it; a 1 here with higher digits to its left takes
                    ' the final-one form.
                    If Str = "0" Then
                        DigitText = "ล้าน"
                    ElseIf Str = "1" And (n - 1) > p Then
                        DigitText = "เอ็ดล้าน"
                    Else
                        DigitText = WordNumber(Str) & WordPosition(Digi)
                    End If
            End Select
            ' Digits are read right to left, so each word is prepended.
            ResultText = DigitText & ResultText
        Next
        Return ResultText
    End Function
    ''' <summary>
    ''' Returns an Object. In Chk or Close mode it runs _chk_exception_error as a scalar and returns
    ''' its text when that text converts to True, else False; in nonChk mode it returns False
    ''' without a query.
    ''' </summary>
    Public Function CHK_EXCEPTION_ERROR()

        Dim objDr As SqlDataReader
        Dim strMessage As String
        Dim fObj As DBType_SQLServer
        Dim strData As String
        Try
            strMessage = ""
            Select Case _Current_Chk
                Case enmChkException.Chk
                    SetSQLString = "_chk_exception_error"
                    SetCommandType = enuCommandType.SQL_Procedure
                    SetEXEC_TYPE = EXEC.is_EXEC_SCALAR
                    connectDB()
                    EXEC_Command()
                    strData = GetScalarOutput

                    ' The scalar string is converted to Boolean here, and text that cannot convert
                    ' raises an exception, which is rethrown.
                    If strData Then
                        Return strData
                    Else
                        Return False
                    End If
                Case enmChkException.nonChk
                    Return False
                Case Else
                    Return False
            End Select

        Catch ex As Exception
            Throw ex
        End Try
    End Function


End Class
