' Checks that required fields have been changed from their configured placeholder values. It
' returns the first failing field's message in the current language, or an empty string when none
' fails. ValidateControl loads caption rows for a form and walks its controls; a control fails
' while its text still equals its stored caption. Validate_Gridview does the same per grid column,
' comparing cells with the Description in config_DataGridColumn, while the control methods share
' the class field msg.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Windows.Forms

Public Class W_SetValidate
    Inherits DBType_SQLServer

    Dim objDr As SqlDataReader = Nothing
    Dim fm As String
    Dim msg As String = ""
    ''' <summary>
    ''' กำหนดข้อความ สำหรับการ Required
    ''' </summary>
    ''' <param name="pControls"></param>
    ''' <param name="podtText"></param>
    ''' <remarks></remarks>
    Public Function MessageTextValidate(ByVal pControls As Control, ByVal podtText As DataTable) As String
        ' DateTimePickers return the shared msg unchanged; grids fall through to the lookup.
        Select Case pControls.GetType.ToString()
            Case "System.Windows.Forms.DateTimePicker"
                Return msg

            Case "System.Windows.Forms.DataGridView"
        End Select
        ' A control counts as unfilled when its text still equals the caption row for the current
        ' language, which is the text Insert seeded from the designer. Example: a text box whose
        ' stored Thai caption matches its current text returns Msg_Th, while any typed text that
        ' differs falls through to the shared msg.
        Dim arrResult As DataRow() = podtText.Select("control_txt = '" & pControls.Name & "'")

        If arrResult.Length > 0 Then
            Select Case W_Module.WV_Language.Current_Language
                Case W_Language.enmLanguage.Thai
                    If pControls.Text = arrResult(0).Item("control_name_th").ToString Then '' เช็คค่าใน text box ว่าถ้าเป็นค่าว่าให้แจ้งตามข้อความ
                        Return CType(arrResult(0).Item("Msg_Th"), String)
                    End If
                Case W_Language.enmLanguage.English
                    If pControls.Text = arrResult(0).Item("control_name_eng").ToString Then
                        Return CType(arrResult(0).Item("Msg_En"), String)
                    End If
            End Select
        End If
        Return msg
    End Function
    ''' <summary>
    ''' แปลง Txt Control ข้อมูลเป็นภาษา
    ''' </summary>
    ''' <param name="pControls"></param>
    ''' <param name="podtText"></param>
    ''' <remarks></remarks>
    Public Function FindControl(ByVal pControls As Control, ByVal podtText As DataTable) As String
        ' Checks direct children in order and returns the first non-empty message; a container is
        ' checked itself before its children are walked.
        Dim ctrolChild As Control
        For Each ctrolChild In pControls.Controls
            If ctrolChild.Controls.Count > 0 Then
                msg = MessageTextValidate(ctrolChild, podtText)
                If Not msg = "" Then
                    Return msg
                End If
                FindControl(ctrolChild, podtText)
            Else
                msg = MessageTextValidate(ctrolChild, podtText)
                If Not msg = "" Then
                    Return msg
                End If
            End If
        Next
        Return msg
    End Function
    ''' <summary>
    ''' Required Control
    ''' </summary>
    ''' <param name="pForm"></param>
    ''' <remarks></remarks>
    Public Function ValidateControl(ByVal pForm As Form) As String
        Dim dtText As New DataTable
        Dim config_txtfile As New config_txtfile
        ' Cleared first because msg is shared with FindControl and MessageTextValidate and may
        ' still hold a message from an earlier call.
        msg = ""
        ' The form name is followed by text that adds an IsRequired = '1' condition to the lookup.
        config_txtfile.LoadTextField(pForm.Name & "' AND IsRequired = '1")

        dtText = config_txtfile.GetDataTable
        Dim ctrolChild As Control
        For Each ctrolChild In pForm.Controls
            If ctrolChild.Controls.Count > 0 Then
                msg = MessageTextValidate(ctrolChild, dtText)
                If Not msg = "" Then
                    Return msg
                End If
                FindControl(ctrolChild, dtText)
            Else
                msg = MessageTextValidate(ctrolChild, dtText)
                If Not msg = "" Then
                    Return msg
                End If
            End If
        Next
        Return msg
    End Function
    Public Function Validate_Gridview(ByVal pGrid As DataGridView, ByVal isAllowUserToAddRow As Boolean)
        Dim Col_Can_Error As Boolean = True
        ' The local msg hides the class field of the same name, so grid validation leaves the msg
        ' used by ValidateControl alone.
        Dim msg, sql As String
        sql = ""
        msg = ""
        Dim Row_To As Integer = 0
        Dim Col As Integer
        Dim Row As Integer
        Dim IsNumericValue As Boolean
        Dim cmd As String
        Dim value As Double
        Try

            connectDB()
            Row_To = 0
            ' With AllowUserToAddRows the grid ends in an uncommitted new row, which is left out.
            ' Example: 5 rows including the new row give Row_To = 3, so rows 0 to 3 are checked;
            ' without the new row Row_To would be 4.
            If isAllowUserToAddRow = True Then
                Row_To = pGrid.Rows.Count - 2
            Else
                Row_To = pGrid.Rows.Count - 1
            End If

            ' One query per column fetches that column's required config row by grid and column
            ' name, and a column with no such row is not checked. Only the first row read is used;
            ' its Description is the value that counts as unfilled.
            For Col = 0 To pGrid.Columns.Count - 1
                sql = "SELECT * FROM config_DataGridColumn "
                sql = sql & " WHERE DataGrid_Name='" + pGrid.Name.Replace("'", "''") + "' And Column_Name ='" + pGrid.Columns(Col).Name.Replace("'", "''") + "' "
                sql = sql + " And IsRequired='1'"
                Me.SetSQLString = sql
                Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
                Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.Reader
                Me.EXEC_Command()

                objDr = Me.GetDataReader
                If objDr.Read = True Then

                    For Row = 0 To Row_To

                        cmd = objDr("Description").ToString
                        ' A non-numeric Description is compared directly with the cell value, so a
                        ' cell still holding that text fails.
                        IsNumericValue = IsNumeric(cmd)
                        If IsNumericValue = False Then

                            Select Case W_Module.WV_Language.Current_Language
                                Case W_Language.enmLanguage.Thai

                                    If pGrid.Rows(Row).Cells(Col).Value = cmd Then  '' เช็คค่าสำหรับ cell ที่ว่าง ให้ขึ้น Msg
                                        msg = objDr("Msg_Th").ToString
                                        Return msg
                                    End If

                                Case W_Language.enmLanguage.English    '   ภาษาอังกฤษ

                                    If pGrid.Rows(Row).Cells(Col).Value = cmd Then  '' เช็คค่าสำหรับ cell ที่ว่าง ให้ขึ้น Msg
                                        msg = objDr("Msg_En").ToString
                                        Return msg
                                    End If
                            End Select

                        ElseIf IsNumericValue = True Then
                            ' A numeric Description is compared as a number. With Description "0",
                            ' a cell holding "0.00" or Nothing converts to 0 and fails. A DBNull
                            ' cell counts as empty and fails.
                            If IsDBNull(pGrid.Rows(Row).Cells(Col).Value) Then
                                value = CDbl(cmd)
                            Else
                                value = pGrid.Rows(Row).Cells(Col).Value
                            End If
                            Select Case W_Module.WV_Language.Current_Language
                                Case W_Language.enmLanguage.Thai

                                    If value = cmd Then  '' เช็คค่าสำหรับ cell ที่ว่าง ให้ขึ้น Msg
                                        msg = objDr("Msg_Th").ToString
                                        Return msg
                                    End If

                                Case W_Language.enmLanguage.English    '   ภาษาอังกฤษ

                                    If value = cmd Then  '' เช็คค่าสำหรับ cell ที่ว่าง ให้ขึ้น Msg
                                        msg = objDr("Msg_En").ToString
                                        Return msg
                                    End If
                            End Select

                        End If
                    Next
                End If
                ' The reader is closed before the next column's query runs on the connection
                ' opened by connectDB. A returned message skips this step, but the Finally still
                ' disconnects.
                objDr.Close()
            Next

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
        Return msg
    End Function

End Class
