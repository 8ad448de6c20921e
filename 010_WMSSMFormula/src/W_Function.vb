Public Class W_Function
    Inherits DBType_SQLServer

    Enum enmChkException
        nonChk = 0
        Chk = 1
    End Enum

    Private _Current_Chk As enmChkException

    Public Sub New(Optional ByVal penmChkException As enmChkException = enmChkException.Chk)
        Current_Chk = penmChkException
    End Sub

    Public Property Current_Chk() As enmChkException
        Get
            Return _Current_Chk
        End Get
        Set(ByVal value As enmChkException)
            _Current_Chk = value
        End Set
    End Property

    ''' <summary>
    ''' Three fixed department indexes map to warehouse codes. Any other value, including Nothing,
    ''' gives "ALL".
    ''' </summary>
    Public Shared Function WF_HDC_SEL_WH(ByVal pstrDepartment_Index As String) As String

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
    ''' Returns "yyyy-m-d" without zero padding. Input that is not a date does not throw;
    ''' Date.MinValue is used instead.
    ''' </summary>
    Public Shared Function To_Date(ByVal dDate As Object) As String
        Try
            Dim dResult As String

            Dim strSplit() As String
            Dim dd As String, mm As String, yyyy As String, ssdate As String

            If Not IsDate(dDate) Then
                dResult = Date.MinValue
            Else
                dResult = dDate
            End If

            mm = Month(dResult)
            dd = Day(dResult)
            yyyy = Year(dResult)

            ' Years above 2500 are taken as Buddhist Era, so 15/3/2567 gives "2024-3-15".
            ' Gregorian years up to 2500 pass through unchanged.
            If yyyy > 2500 Then
                yyyy = yyyy - 543
            End If

            dResult = yyyy & "-" & mm & "-" & dd

            Return dResult
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Shared Function ConvertFileToByte(ByVal pstrFileName As String) As Byte()
        Dim _FileStream As System.IO.FileStream = Nothing

        Try
            _FileStream = New System.IO.FileStream(pstrFileName, IO.FileMode.Open, IO.FileAccess.Read)
            ' Files of 2 GB or more overflow Int32 and throw here.
            Dim _FileSize As Integer = Convert.ToInt32(_FileStream.Length)

            Dim _BinaryReader As New System.IO.BinaryReader(_FileStream)
            Dim _Data(_FileSize) As Byte
            _Data = _BinaryReader.ReadBytes(_BinaryReader.BaseStream.Length)
            _BinaryReader.Close()
            Return _Data
        Catch ex As Exception
            Throw ex
        Finally
            If _FileStream IsNot Nothing Then _FileStream.Close()
        End Try

    End Function

    ''' <summary>
    ''' Attach to KeyPress. Only digits, Enter and Backspace get through, so a minus sign cannot be
    ''' typed.
    ''' </summary>
    Public Shared Sub editingcontrol_INT_Keypress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try
            Dim keyascii As Integer = Asc(e.KeyChar)

            ' ensure that keyascii is character between "0"-"9"
            If keyascii < Asc("0") Or keyascii > Asc("9") Then

                ' not an enter or backspace character
                If keyascii <> Asc(vbCr) And keyascii <> Asc(vbBack) Then
                    ' reject keystroke
                    e.Handled = True
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Same as the integer filter but also lets "." through. Each key is judged alone, without
    ''' looking at the text already in the box.
    ''' </summary>
    Public Shared Sub editingcontrol_Decimal_Keypress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try
            Dim keyascii As Integer = Asc(e.KeyChar)

            ' ensure that keyascii is character between "0"-"9" or a decimal point
            If (keyascii < Asc("0") And keyascii <> Asc(".")) Or keyascii > Asc("9") Then

                ' not an enter or backspace character
                If keyascii <> Asc(vbCr) And keyascii <> Asc(vbBack) Then
                    ' reject keystroke
                    e.Handled = True
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Zero gives fixed text. Otherwise the amount is rounded to two decimals, so 21.505 gives baht
    ''' 21 and satang 51.
    ''' </summary>
    ''' <summary>Puts Cell in place of the row's cell in the named column (a row's own list in a combo column). Mono's
    ''' cell collection inserts on an indexed set, shifting the later cells one column on, so the old cell is then
    ''' taken out. The grid's combo cells then keep the picked item's value (ComboValuePicked) and show the item's
    ''' text (ComboItemText).</summary>
    Public Shared Sub SetGridCell(ByVal Row As System.Windows.Forms.DataGridViewRow, ByVal ColumnName As String, ByVal Cell As System.Windows.Forms.DataGridViewCell)
        Dim i As Integer = Row.DataGridView.Columns(ColumnName).Index
        Row.Cells(i) = Cell
        If Row.Cells.Count > Row.DataGridView.Columns.Count Then Row.Cells.RemoveAt(i + 1)
        RemoveHandler Row.DataGridView.CellValueChanged, AddressOf ComboValuePicked
        AddHandler Row.DataGridView.CellValueChanged, AddressOf ComboValuePicked
        RemoveHandler Row.DataGridView.CellFormatting, AddressOf ComboItemText
        AddHandler Row.DataGridView.CellFormatting, AddressOf ComboItemText
    End Sub

    ''' <summary>Mono paints a combo cell's value (e.g. a package's index): the grid's combo cells show the item's
    ''' DisplayMember text instead; the value stays. Mono gives a combo column's list only to the rows added after it
    ''' is set: a row already there takes the column's list here.</summary>
    Private Shared Sub ComboItemText(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        Dim Grid As System.Windows.Forms.DataGridView = sender
        Dim Cell = If(e.RowIndex < 0, Nothing, TryCast(Grid.Rows(e.RowIndex).Cells(e.ColumnIndex), System.Windows.Forms.DataGridViewComboBoxCell))
        Dim Column = TryCast(Grid.Columns(e.ColumnIndex), System.Windows.Forms.DataGridViewComboBoxColumn)
        If Cell Is Nothing Then Exit Sub
        If Cell.DataSource Is Nothing AndAlso Column IsNot Nothing Then Cell.DisplayMember = Column.DisplayMember : Cell.ValueMember = Column.ValueMember : Cell.DataSource = Column.DataSource
        If Cell.DataSource Is Nothing OrElse Cell.ValueMember = "" Then Exit Sub
        For Each Item In System.Windows.Forms.ListBindingHelper.GetList(Cell.DataSource)
            Dim Props = System.ComponentModel.TypeDescriptor.GetProperties(Item)
            If Object.Equals(e.Value, Props(Cell.ValueMember).GetValue(Item)) Then e.Value = Props(Cell.DisplayMember).GetValue(Item) : e.FormattingApplied = True : Exit Sub
        Next
    End Sub

    ''' <summary>Mono commits a combo cell edited by hand with its editing combo's text (it raises no CellParsing), e.g.
    ''' a package's name: the cell takes the picked item's value (the package's index) in its place.</summary>
    Private Shared Sub ComboValuePicked(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        Dim Grid As System.Windows.Forms.DataGridView = sender
        Dim Combo = TryCast(Grid.EditingControl, System.Windows.Forms.DataGridViewComboBoxEditingControl)
        If Combo Is Nothing OrElse Combo.ValueMember = "" OrElse Combo.SelectedValue Is Nothing OrElse Grid.CurrentCellAddress <> New System.Drawing.Point(e.ColumnIndex, e.RowIndex) Then Exit Sub
        If Not Combo.SelectedValue.Equals(Grid.CurrentCell.Value) Then Grid.CurrentCell.Value = Combo.SelectedValue
    End Sub

    Public Shared Function ThaiBaht(ByVal pAmount As Double) As String
        Dim sBaht As String
        Dim sSatang As String
        Dim sSatangCalWithFormat As String
        Dim sSatangCal As String
        If pAmount = 0 Then
            Return "ศูนย์บาทถ้วน"
        End If
        ' "###0.00" always yields two decimals, so the last two characters are satang and
        ' everything before the point is baht.
        sSatangCalWithFormat = Format(Math.Abs(pAmount), "###0.00")
        ' ตัดตัวเลขหลังจุดทศนิยม 2 หลัก
        sSatang = Mid(sSatangCalWithFormat, Len(sSatangCalWithFormat) - 1, 2)
        sSatangCal = Mid(sSatangCalWithFormat, 1, Len(sSatangCalWithFormat) - 3)
        sBaht = NumberToText(CDbl(sSatangCal))
        ' คำนวนสตางค์
        If CDbl(sSatang) <> 0 Then
            sSatang = NumberToText(CDbl(sSatang))
        Else
            sSatang = ""
        End If
        ' ถ้าไม่มีสตางค์ลงท้ายบาทถ้วน
        If sSatang.Trim = "" Then
            sBaht = sBaht & "บาทถ้วน"
        Else
            sBaht = sBaht & "บาท" & sSatang & "สตางค์"
        End If
        If pAmount < 0 Then
            sBaht = "ลบ" & sBaht
        End If
        Return sBaht
    End Function

    Private Shared Function NumberToText(ByVal pAmount As Double) As String

        Dim NumberText() As String = {"", "หนึ่ง", "สอง", "สาม", "สี่", "ห้า", "หก", "เจ็ด", "แปด", "เก้า", "สิบ"}
        Dim PlaceText() As String = {"", "สิบ", "ร้อย", "พัน", "หมื่น", "แสน", "ล้าน"}
        Dim SubAmount As Integer
        Dim TextNumber As String
        Dim TextAmount, Text, sAmount1 As String
        Dim AmountLen, I As Integer

        TextAmount = ""
        sAmount1 = pAmount.ToString
        AmountLen = Len(sAmount1)
        For I = 0 To AmountLen - 1
            ' Digit position within each six-digit group, counted from the right. 6 is the
            ' millions place, so I=6 and I=12 give 6, and I=7 gives 1.
            SubAmount = I - (6 * ((I - 1) \ 6))
            Text = Mid(sAmount1, Len(sAmount1) - I, 1)
            TextNumber = ""
            Select Case SubAmount
                Case 0
                    ' A units 1 in a number of two or more digits takes the word used in 21 or
                    ' 101, not the word for one.
                    If Text = "1" And AmountLen > 1 Then
                        TextNumber = "เอ็ด"
                    ElseIf Text <> "0" Then
                        TextNumber = NumberText(CInt(Text))
                    End If
                Case 1
                    ' A tens 1 is just the tens word, and a tens 2 takes its own prefix.
                    If Text = "1" Then
                        TextNumber = PlaceText(SubAmount)
                    ElseIf Text = "2" Then
                        TextNumber = "ยี่" & PlaceText(SubAmount)
                    ElseIf Text <> "0" Then
                        TextNumber = NumberText(CInt(Text)) & PlaceText(SubAmount)
                    End If
                Case 2, 3, 4, 5
                    If Text <> "0" Then
                        TextNumber = NumberText(CInt(Text)) & PlaceText(SubAmount)
                    End If
                Case 6
                    ' A zero in the millions place still writes the million word, so 10,000,000
                    ' reads as ten followed by million.
                    If Text = "0" Then
                        TextNumber = "ล้าน"
                    ElseIf Text = "1" And AmountLen - 1 > I Then
                        TextNumber = "เอ็ดล้าน"
                    Else
                        TextNumber = NumberText(CInt(Text)) & PlaceText(SubAmount)
                    End If
            End Select
            TextAmount = TextNumber & TextAmount
        Next

        Return TextAmount

    End Function


    ''' <summary>
    ''' The mode is read from the shared W_Module.WV_Function, not from this instance's Current_Chk.
    ''' The scalar text is converted to Boolean for the test, so text that is neither a Boolean nor
    ''' a number throws to the caller.
    ''' </summary>
    Public Function CHK_EXCEPTION_ERROR() As Object

        Try
            Dim _Result As String
            Dim _Text_ As String = ""

            Select Case W_Module.WV_Function.Current_Chk
                Case enmChkException.Chk
                    SetSQLString = ("_chk_exception_error")
                    SetCommandType = enuCommandType.StoreProcedure
                    SetEXEC_TYPE = EXEC.Scalar
                    connectDB()
                    Try
                        EXEC_Command()
                        _Result = GetScalarOutput
                    Finally
                        disconnectDB()
                    End Try
                    If _Result Then
                        CHK_EXCEPTION_ERROR = _Result
                        Exit Function
                    Else
                        CHK_EXCEPTION_ERROR = False
                        Exit Function
                    End If
                Case enmChkException.nonChk
                    CHK_EXCEPTION_ERROR = False
                    Exit Function
                Case Else
                    CHK_EXCEPTION_ERROR = False
                    Exit Function
            End Select


        Catch ex As Exception
            Throw ex
        End Try

    End Function

 
End Class
