' Looks up user-facing texts in the current language and applies them. Message-table entries
' become header and body pairs for message boxes, and form, control and grid-column captions are
' read from config tables and written onto the live controls. The Insert methods work the other
' way: they seed those tables from a form's current captions so the lookup methods have rows to
' match. Lookups key on control names and pick the Thai or English column by a language setting.
' The shared methods and the caption walkers read that setting from the W_Module.WV_Language
' instance, and tree walks update a container before its children.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Windows.Forms
Public Class W_Language
    ''' <summary>
    ''' Every alias carries 0 or 1, so a Select Case on Thai or English also matches TH, EN and the
    ''' rest. Any other number matches neither case, which leaves GetMessage results empty and
    ''' captions unchanged.
    ''' </summary>
    Public Enum enmLanguage
        Thai = 0
        English = 1
        TH = 0
        Thailand = 0
        ThaiLanguage = 0
        Thai_Language = 0
        W_Thai = 0
        eThai = 0
        enm_TH = 0
        Eng = 1
        EN = 1
        ENGLAND = 1
        ENU = 1
    End Enum

    ''' <summary>
    ''' The indexes of the warning messages (message table rows) that callers show through
    ''' W_MSG_Information_ByIndex by name.
    ''' </summary>
    Public Enum Warning_Msg
        Msg_500004 = 500004
        Msg_500008 = 500008
    End Enum
    Private _Current_Language As enmLanguage
    Public Property Current_Language() As enmLanguage
        Get
            Return _Current_Language
        End Get
        Set(ByVal value As enmLanguage)
            _Current_Language = value
        End Set
    End Property
    Public Sub New(Optional ByVal penmLanguage As enmLanguage = enmLanguage.Thai)
        Current_Language = penmLanguage
    End Sub
    ''' <summary>
    ''' Returns a two-element array with the header in slot 0 and the body in slot 1, taken from the
    ''' first message row for the index in this instance's language. Both slots stay empty strings
    ''' when no row is found or the language is neither Thai nor English, so callers can index the
    ''' result without checks.
    ''' </summary>
    Public Function GetMessage(ByVal pstrMsg_Index As String) As String()
        Dim objMessage As New config_Msg
        Dim dtMessage As New DataTable
        Dim strResult(1) As String
        Try
            strResult(0) = ""
            strResult(1) = ""
            objMessage.LoadMessageData(pstrMsg_Index)
            dtMessage = objMessage.DataTable
            With dtMessage
                If dtMessage.Rows.Count > 0 Then
                    Select Case Current_Language
                        Case enmLanguage.Thai
                            strResult(0) = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(.Rows(0).Item("MsgHeader_th"), GetType(String))
                            strResult(1) = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(.Rows(0).Item("MsgData_th"), GetType(String))
                        Case enmLanguage.English
                            strResult(0) = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(.Rows(0).Item("MsgHeader_eng"), GetType(String))
                            strResult(1) = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(.Rows(0).Item("MsgData_eng"), GetType(String))
                    End Select
                End If
            End With
            Return strResult
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Goes through the shared W_Module.WV_Language rather than a new instance, so the
    ''' application-wide language decides the text; only the body in slot 1 is returned.
    ''' </summary>
    Public Shared Function GetMessage_Data(ByVal pstrMsg_Index As String) As String
        Dim strResult(1) As String
        Try
            strResult = W_Module.WV_Language.GetMessage(pstrMsg_Index)
            Return strResult(1)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' These three show text supplied by the caller under a fixed English caption, whatever the
    ''' current language.
    ''' </summary>
    Public Shared Function W_MSG_Error(ByVal pstrContent As String) As DialogResult
        Return MessageBox.Show(pstrContent, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Function
    Public Shared Function W_MSG_Confirm(ByVal pstrContent As String) As DialogResult
        Return MessageBox.Show(pstrContent, "Confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
    End Function
    Public Shared Function W_MSG_Information(ByVal pstrContent As String) As DialogResult
        Return MessageBox.Show(pstrContent, "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Function

    ''' <summary>
    ''' The ByIndex variants fetch the pair through the shared instance and show the body as the
    ''' text and the header as the caption. When no message row is found, both text and caption are
    ''' empty strings.
    ''' </summary>
    Public Shared Function W_MSG_Error_ByIndex(ByVal pstrMsg_Index As String) As DialogResult
        Try
            Dim strResult(1) As String
            strResult = W_Module.WV_Language.GetMessage(pstrMsg_Index)
            Return MessageBox.Show(strResult(1), strResult(0), MessageBoxButtons.OK, MessageBoxIcon.Error)

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Shared Function W_MSG_Confirm_ByIndex(ByVal pstrMsg_Index As String) As DialogResult
        Try
            Dim strResult(1) As String
            strResult = W_Module.WV_Language.GetMessage(pstrMsg_Index)
            Return MessageBox.Show(strResult(1), strResult(0), MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Shared Function W_MSG_Information_ByIndex(ByVal pstrMsg_Index As String) As DialogResult
        Try
            Dim strResult(1) As String
            strResult = W_Module.WV_Language.GetMessage(pstrMsg_Index)
            Return MessageBox.Show(strResult(1), strResult(0), MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' DateTimePickers are left alone because their Text is the shown date. The DataGridView case
    ''' is empty, so grids fall through and get their caption looked up like any other control.
    ''' </summary>
    Public Sub ChangeControlText(ByVal pControls As Control, ByVal podtText As DataTable)
        Select Case pControls.GetType.ToString()
            Case "System.Windows.Forms.DateTimePicker"
                Return
            Case "System.Windows.Forms.DataGridView"
        End Select
        ' Matches the control's Name against control_txt and uses only the first matching row. The
        ' language comes from the shared WV_Language, not from this instance's Current_Language,
        ' and a control with no row keeps its text.
        Dim arrResult As DataRow() = podtText.Select("control_txt = '" & pControls.Name & "'")
        If arrResult.Length > 0 Then
            Select Case W_Module.WV_Language.Current_Language
                Case W_Language.enmLanguage.Thai
                    pControls.Text = arrResult(0).Item("control_name_th").ToString
                Case W_Language.enmLanguage.English
                    pControls.Text = arrResult(0).Item("control_name_eng").ToString
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Depth-first walk: each child gets its caption before its own children are visited. Both
    ''' branches update the child, and only containers recurse.
    ''' </summary>
    Public Sub FindControl(ByVal pControls As Control, ByVal podtText As DataTable)
        Dim ctrolChild As Control
        For Each ctrolChild In pControls.Controls
            If ctrolChild.Controls.Count > 0 Then
                ChangeControlText(ctrolChild, podtText)
                FindControl(ctrolChild, podtText)
            Else
                ChangeControlText(ctrolChild, podtText)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Loads the caption rows for the form and sets the form's title from the row whose control_txt
    ''' is the form's own name, which is the row Insert writes first. It then walks all controls
    ''' with the same table. Rows are keyed by control name, so two controls with the same Name on
    ''' one form share one caption.
    ''' </summary>
    Public Sub SwitchLanguage(ByVal pForm As Form)

        Dim dtText As New DataTable
        Dim config_txtfile As New config_txtfile
        config_txtfile.LoadTextField(pForm.Name)

        dtText = config_txtfile.GetDataTable
        Dim arrResult As DataRow() = dtText.Select("control_txt = '" & pForm.Name & "'")
        If arrResult.Length > 0 Then
            Select Case W_Module.WV_Language.Current_Language
                Case W_Language.enmLanguage.Thai
                    pForm.Text = arrResult(0).Item("control_name_th").ToString
                Case W_Language.enmLanguage.English
                    pForm.Text = arrResult(0).Item("control_name_eng").ToString
            End Select
        End If

        Dim ctrolChild As Control
        For Each ctrolChild In pForm.Controls
            If ctrolChild.Controls.Count > 0 Then
                ChangeControlText(ctrolChild, dtText)
                FindControl(ctrolChild, dtText)
            Else
                ChangeControlText(ctrolChild, dtText)
            End If
        Next
    End Sub

    ''' <summary>
    ''' For each grid column, the row with the same Column_Name decides what happens. IsUse false
    ''' hides the column. IsUse true changes the header only while the column is visible, so a
    ''' column hidden in the designer stays hidden with its header untouched. Columns without a row
    ''' are left as they are.
    ''' </summary>
    Public Function SW_Language_Column(ByVal pForm As Form, ByVal pGrid As DataGridView) As DataTable
        Try
            Dim dtColumn As New DataTable
            Dim config_txtfile As New config_txtfile
            config_txtfile.Loadconfig_DataGridColumn(pForm.Name, pGrid.Name)
            dtColumn = config_txtfile.GetDataTable
            Dim indexColumn As DataGridViewColumn
            For Each indexColumn In pGrid.Columns
                Dim arrResult As DataRow() = dtColumn.Select("Column_Name = '" & indexColumn.Name & "'")
                If arrResult.Length > 0 Then
                    If Not CBool(arrResult(0).Item("IsUse")) Then
                        indexColumn.Visible = False
                    Else
                        If indexColumn.Visible Then
                            Select Case W_Module.WV_Language.Current_Language
                                Case enmLanguage.Thai
                                    indexColumn.HeaderText = arrResult(0).Item("Column_Text_Th").ToString
                                Case enmLanguage.English
                                    indexColumn.HeaderText = arrResult(0).Item("Column_Text_Eng").ToString
                            End Select
                        End If
                    End If
                End If
            Next


            ' After the headers are set, a W_Function check runs; when it reports an error, a
            ' fixed message is shown and Application.Exit is called. Exit only asks the message
            ' loops to close, so execution continues and dtColumn is still returned.
            Dim obj_Function As New W_Function(W_Function.enmChkException.Chk)
            If obj_Function.CHK_EXCEPTION_ERROR() Then
                W_Language.W_MSG_Information("ยอดสินค้าในระบบผิดพลาด กรุณาติดต่อ Administrator")
                Application.Exit()
            End If

            Return dtColumn


        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Rebuilds the form's caption rows. All rows whose field_name equals the form name are deleted
    ''' first, so running it twice leaves one set rather than duplicates. The form's own row uses
    ''' its name as control_txt, which SwitchLanguage reads for the title, and both language columns
    ''' start with the current text.
    ''' </summary>
    Public Sub Insert(ByVal pForm As Form)
        Dim sql As String
        Dim config_txtfile As New config_txtfile

        ' Single quotes are doubled so names and texts containing apostrophes stay valid SQL
        ' literals.
        sql = "DELETE FROM config_txtField WHERE field_name = '" & pForm.Name.Replace("'", "''") & "'"
        config_txtfile.Delete(sql)

        sql = " INSERT INTO config_txtField (control_txt,control_name_th,control_name_eng,field_name)"
        sql = sql & "  Values("
        sql = sql & " '" & pForm.Name.Replace("'", "''") & "'"
        sql = sql & ",'" & pForm.Text.Replace("'", "''") & "'"
        sql = sql & ",'" & pForm.Text.Replace("'", "''") & "'"
        sql = sql & ",'" & pForm.Name.Replace("'", "''") & "'"
        sql = sql & ")"
        config_txtfile.Insert(sql)

        Dim ctrolChild As Control
        For Each ctrolChild In pForm.Controls
            If ctrolChild.Controls.Count > 0 Then
                InternalInsert(ctrolChild, pForm.Name)
                FindControlInsert(ctrolChild, pForm.Name)
            Else
                InternalInsert(ctrolChild, pForm.Name)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same depth-first order as FindControl, writing a row for each descendant.
    ''' </summary>
    Public Sub FindControlInsert(ByVal pControls As Control, ByVal pstrFormName As String)
        Dim ctrolChild As Control
        For Each ctrolChild In pControls.Controls
            If ctrolChild.Controls.Count > 0 Then
                InternalInsert(ctrolChild, pstrFormName)
                FindControlInsert(ctrolChild, pstrFormName)
            Else
                InternalInsert(ctrolChild, pstrFormName)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Controls whose text is empty or only whitespace, and DateTimePickers, get no row, so
    ''' ChangeControlText later leaves them unchanged. Each insert builds its own config_txtfile.
    ''' </summary>
    Private Sub InternalInsert(ByVal pControl As Control, ByVal pstrFormName As String)

        If pControl.Text.Trim = "" Then

        Else
            Try
                Dim strType As String
                strType = pControl.GetType.ToString()
                If strType = "System.Windows.Forms.DateTimePicker" Then
                    Return
                End If

                Dim sql As String
                Dim config_txtfile As New config_txtfile

                sql = " INSERT INTO config_txtField (control_txt,control_name_th,control_name_eng,field_name)"
                sql = sql & "  Values("
                sql = sql & " '" & pControl.Name.Replace("'", "''") & "'"
                sql = sql & ",'" & pControl.Text.Replace("'", "''") & "'"
                sql = sql & ",'" & pControl.Text.Replace("'", "''") & "'"
                sql = sql & ",'" & pstrFormName.Replace("'", "''") & "'"
                sql = sql & ")"
                config_txtfile.Insert(sql)
            Catch ex As Exception
                Throw ex
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Replaces the stored column list of one grid on one form. It deletes that grid's rows, then
    ''' inserts one row per column with Seq set to the column index and IsUse taken from visibility.
    ''' Example: three columns with the middle one hidden give Seq 0, 1, 2 with IsUse 1, 0, 1, and
    ''' SW_Language_Column later reads IsUse to hide that middle column again.
    ''' </summary>
    Public Sub Insert_config_DataGridColumn(ByVal pForm As Form, ByVal pGrid As DataGridView)
        Try

            Dim sql As String
            Dim config_txtfile As New config_txtfile
            sql = "DELETE FROM config_DataGridColumn WHERE "
            sql = sql & " Form_Name = '" & pForm.Name.Replace("'", "''") & "'"
            sql = sql & " AND DataGrid_Name = '" & pGrid.Name.Replace("'", "''") & "'"
            config_txtfile.Delete(sql)

            Dim index As Int32
            For index = 0 To pGrid.ColumnCount - 1
                Dim indexColumn As DataGridViewColumn
                indexColumn = pGrid.Columns(index)

                sql = " INSERT INTO config_DataGridColumn (Form_Name,DataGrid_Name,Column_Name,Column_Text_Th,Column_Text_eng,IsUse,Seq)"
                sql = sql & "  Values("
                sql = sql & " '" & pForm.Name.Replace("'", "''") & "'"
                sql = sql & ",'" & pGrid.Name.Replace("'", "''") & "'"
                sql = sql & ",'" & indexColumn.Name.Replace("'", "''") & "'"
                sql = sql & ",'" & indexColumn.HeaderText.Replace("'", "''") & "'"
                sql = sql & ",'" & indexColumn.HeaderText.Replace("'", "''") & "'"
                sql = sql & "," & IIf(indexColumn.Visible, 1, 0)
                sql = sql & "," & index
                sql = sql & ")"
                config_txtfile.Insert(sql)
            Next

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

End Class
