' Localises Windows Forms screens from database text tables and shows message boxes.
' SwitchLanguage loads a form's rows, sets the form caption and sends every nested control through
' ChangeControlText via the recursive FindControl; a control with no row gets auto-inserted.
' SW_Language_Column does the same for a grid's column headers and then runs W_Function's
' exception check. GetMessage reads a message's header and body in the current language, and the
' ByIndex helpers show them as caption and text. Insert and Insert_config_DataGridColumn rebuild a
' form's or grid's stored rows from its current captions by deleting and then re-inserting them.
Imports WMS_STD_Formula.W_Module
Imports System.Data.SqlClient
Imports WMS_STD_Formula

Public Class W_Language
    Public Enum enmTextLabel
        THAI = 0
        ENGLISH = 1
    End Enum
    ' Numbers callers pass to SwitchLanguage / SW_Language_Column (as Process_Id) and to
    ' W_MSG_Information_ByIndex; -10 is the shared "no own number" value (the screen's own texts).
    Public Enum WMS_Controller_Code
        Inbound_Advance_Ship_Notice = 16
    End Enum
    Public Enum Formname
        FrmPrintCharge = -10
    End Enum
    ' The information messages are config_Msg's numbers of the same texts.
    Public Enum W_MSG_INFORMATIONType
        MSG_I_NoDataToProcess = 13
        MSG_I_PleaseInput_EndCustomer = 8
        MSG_I_PleaseInput_Consignee = 9
    End Enum
    Public Enum ChangeLanguageWidthForm
        Manifest = -10
    End Enum
    Public Enum enmLang
        TH_lang = -10
    End Enum
    ''' <summary>
    ''' Set by the constructor (default TH); the text lookups below take their language from
    ''' WV_Language.Current_Language.
    ''' </summary>
    Private _Current_Language As enmLanguage = enmLanguage.TH
    Public Sub New(Optional ByVal penmLanguage As enmLanguage = enmLanguage.TH)
        _Current_Language = penmLanguage
    End Sub

    ''' <summary>
    ''' Get Message and MessageHead
    ''' </summary>
    ''' <param name="pstrMsg_Index"></param>
    ''' <returns></returns>
    ''' <remarks>Return Array(2) (0=Header,1=Data)</remarks>
    Public Shared Function GetMessage(ByVal pstrMsg_Index As String) As String()
        Dim objData As New config_Msg
        Dim odt As New DataTable
        ' Header goes in slot 0 and body in slot 1; both start empty, so a missing message or an
        ' unhandled language yields two empty strings rather than Nothing.
        Dim ValueRet(1) As String

        ValueRet(0) = ""
        ValueRet(1) = ""
        Try


            objData.LoadMessageData(pstrMsg_Index)
            odt = objData.DataTable
            With odt
                ' Only the first returned row is read.
                If odt.Rows.Count > 0 Then
                    ' A language other than TH or ENG matches no case and leaves both slots empty.
                    Select Case WV_Language.Current_Language
                        Case enmLanguage.TH
                            ValueRet(0) = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(.Rows(0).Item("MsgHeader_th"), GetType(System.String))
                            ValueRet(1) = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(.Rows(0).Item("MsgData_th"), GetType(System.String))
                        Case enmLanguage.ENG
                            ValueRet(0) = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(.Rows(0).Item("MsgHeader_eng"), GetType(System.String))
                            ValueRet(1) = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(.Rows(0).Item("MsgData_eng"), GetType(System.String))
                    End Select

                End If
            End With

            Return ValueRet
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns only the body, slot 1 of GetMessage.
    ''' </summary>
    Public Shared Function GetMessage_Data(ByVal pstrMsg_Index As String) As String
        Dim strMessage(1) As String

        Try


            strMessage = GetMessage(pstrMsg_Index)
            Return strMessage(1)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' These three use fixed English captions; each returns the button the user pressed.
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
    ''' The stored header becomes the caption and the stored body the text; an unknown index shows
    ''' an empty box.
    ''' </summary>
    Public Shared Function W_MSG_Error_ByIndex(ByVal pstrMsg_Index As String) As DialogResult
        Dim odt As DataTable
        Dim oStr(1) As String
        Try


            oStr = GetMessage(pstrMsg_Index)
            Return MessageBox.Show(oStr(1), oStr(0), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Shared Function W_MSG_Confirm_ByIndex(ByVal pstrMsg_Index As String) As DialogResult
        Dim oStr(1) As String
        Try


            oStr = GetMessage(pstrMsg_Index)
            Return MessageBox.Show(oStr(1), oStr(0), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Shared Function W_MSG_Information_ByIndex(ByVal pstrMsg_Index As String) As DialogResult
        Dim oStr(1) As String

        Try

            oStr = GetMessage(pstrMsg_Index)
            Return MessageBox.Show(oStr(1), oStr(0), MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Sets one control's caption from control_name_th or control_name_eng and applies its Visible
    ''' flag. A control with no row is registered through AutoInsertControl with the form and
    ''' Process_Id, and its text stays unchanged.
    ''' </summary>
    Public Sub ChangeControlText(ByVal pControls As Control, ByVal podtText As DataTable, ByVal pForm As Form, Optional ByVal Process_Id As Integer = -10)
        Dim odr() As DataRow
        Dim odr1() As DataRow
        Dim odr2() As DataRow
        Dim objData As config_txtfile
        Dim obj As Type

        Dim control_type As String = pControls.GetType.ToString

        ' Date pickers get no caption, no visibility change and no auto-insert.
        If control_type = "System.Windows.Forms.DateTimePicker" Then
            Exit Sub
        End If
        If control_type = "System.Windows.Forms.DataGridView" Then
        Else

        End If

        ' The match is on Name alone, so controls sharing a name anywhere on the form share one
        ' row.
        odr = podtText.Select("control_txt = '" & pControls.Name & "'")
        If odr.Length > 0 Then
            Select Case WV_Language.Current_Language
                Case enmLanguage.TH
                    pControls.Text = odr(0).Item("control_name_th").ToString
                Case enmLanguage.ENG
                    pControls.Text = odr(0).Item("control_name_eng").ToString
            End Select
        Else
            objData = New config_txtfile
            objData.AutoInsertControl(pControls, pForm, Process_Id)
        End If
        ' Visible 0 hides the control and Visible 1 shows it; any other value leaves visibility as
        ' it was.
        odr1 = podtText.Select(" control_txt = '" & pControls.Name & "' AND Visible = 0 ")
        If odr1.Length > 0 Then
            pControls.Visible = False
        End If

        odr2 = podtText.Select(" control_txt = '" & pControls.Name & "' AND Visible = 1 ")
        If odr2.Length > 0 Then
            pControls.Visible = True
        End If

    End Sub
    ''' <summary>
    ''' Depth-first walk: each child is processed before its own children, and leaf controls get the
    ''' same call without recursion.
    ''' </summary>
    Public Sub FindControl(ByVal pControls As Control, ByVal podtText As DataTable, ByVal pForm As Form, Optional ByVal Process_Id As Integer = -10)
        Dim objControl As Control
        For Each objControl In pControls.Controls
            If objControl.Controls.Count > 0 Then
                ChangeControlText(objControl, podtText, pForm, Process_Id)
                FindControl(objControl, podtText, pForm, Process_Id)
            Else
                ChangeControlText(objControl, podtText, pForm, Process_Id)
            End If
        Next
    End Sub
    Public Sub SwitchLanguage(ByVal pForm As Form, Optional ByVal Process_Id As Integer = -10)
        Dim odt As New DataTable
        Dim objData As New config_txtfile
        Dim odr() As DataRow
        Dim objControl As Control
        ' Rows are loaded once by form name, and this one table serves every lookup during the
        ' walk.
        objData.LoadTextField(pForm.Name)
        odt = objData.GetDataTable

        ' The caption comes from a row whose control_txt equals the form name; with no such row
        ' the caption stays and nothing is auto-inserted for the form.
        odr = odt.Select("control_txt = '" & pForm.Name & "'")
        If odr.Length > 0 Then
            Select Case WV_Language.Current_Language
                Case enmLanguage.TH
                    pForm.Text = odr(0).Item("control_name_th").ToString
                Case enmLanguage.ENG
                    pForm.Text = odr(0).Item("control_name_eng").ToString
            End Select
        End If
        ' Top-level controls are handled here and their descendants through FindControl, so every
        ' nested control is reached.
        For Each objControl In pForm.Controls
            If objControl.Controls.Count > 0 Then
                ChangeControlText(objControl, odt, pForm, Process_Id)
                FindControl(objControl, odt, pForm, Process_Id)
            Else
                ChangeControlText(objControl, odt, pForm, Process_Id)
            End If

        Next


    End Sub
    ''' <summary>
    ''' Relabels a grid's column headers from the config rows for this form and grid and returns
    ''' that table; a column with no row is auto-inserted.
    ''' </summary>
    Public Function SW_Language_Column(ByVal pForm As Form, ByVal pGrid As DataGridView, Optional ByVal Process_Id As Integer = -10) As DataTable
        Dim objColumn As DataGridViewColumn

        Dim odt As New DataTable
        Dim odr() As DataRow

        Try

            Dim objData As New config_txtfile
            objData.Loadconfig_DataGridColumn(pForm.Name, pGrid.Name)
            odt = objData.GetDataTable

            For Each objColumn In pGrid.Columns
                odr = odt.Select("Column_Name = '" & objColumn.Name & "'")
                If odr.Length > 0 Then
                    ' IsUse false hides the column; IsUse true relabels it only while visible, so
                    ' a column already hidden keeps its header and stays hidden.
                    If Not CBool(odr(0).Item("IsUse")) Then
                        objColumn.Visible = False
                    ElseIf CBool(odr(0).Item("IsUse")) Then
                        If objColumn.Visible = True Then
                            Select Case WV_Language.Current_Language
                                Case enmLanguage.TH
                                    objColumn.HeaderText = odr(0).Item("Column_Text_Th").ToString
                                Case enmLanguage.ENG
                                    objColumn.HeaderText = odr(0).Item("Column_Text_Eng").ToString
                            End Select


                        End If

                    End If
                Else
                    objData.AutoInsertDataGridColumn(pForm, pGrid, objColumn, Process_Id)
                End If

            Next
            ' After the headers the check runs in Chk mode; a True result shows a Thai message
            ' about wrong stock totals asking the user to contact the administrator, then calls
            ' Application.Exit.
            Dim v_Function As New W_Function(W_Function.enmChkException.Chk)

            If CBool(v_Function.CHK_EXCEPTION_ERROR) Then
                W_MSG_Information("ยอดสินค้าในระบบผิดพลาด กรุณาติดต่อ Administrator")
                Application.Exit()
            End If
            Return odt

        Catch ex As Exception
            Throw ex

        End Try
    End Function
    ''' <summary>
    ''' Replaces the form's config_txtField rows: it deletes them by field_name, writes the form's
    ''' row with its Text as both the Thai and English name, then writes one row per captioned
    ''' control.
    ''' </summary>
    Public Sub Insert(ByVal pForm As Form)
        Dim objCon As New config_txtfile
        Dim strSQL As String

        ' Single quotes are doubled so names and captions can sit inside the SQL literals.
        strSQL = "DELETE FROM config_txtField WHERE field_name = '" & pForm.Name.Replace("'", "''") & "'"
        objCon.Delete(strSQL)
        strSQL = " INSERT INTO config_txtField (control_txt,control_name_th,control_name_eng,field_name)"
        strSQL &= "  Values("
        strSQL &= " '" & pForm.Name.Replace("'", "''") & "'"
        strSQL &= ",'" & pForm.Text.Replace("'", "''") & "'"
        strSQL &= ",'" & pForm.Text.Replace("'", "''") & "'"
        strSQL &= ",'" & pForm.Name.Replace("'", "''") & "'"
        strSQL &= ")"
        objCon.Insert(strSQL)

        Dim pContral As Control
        ' Uses the same walk order as SwitchLanguage, so each nested control is visited once.
        For Each pContral In pForm.Controls
            If pContral.Controls.Count > 0 Then
                InternalInsert(pContral, pForm.Name)
                FindControlInsert(pContral, pForm.Name)
            Else
                InternalInsert(pContral, pForm.Name)
            End If
        Next
    End Sub
    Public Sub FindControlInsert(ByVal pControls As Control, ByVal pstrFormName As String)
        Dim objControl As Control
        For Each objControl In pControls.Controls
            If objControl.Controls.Count > 0 Then
                InternalInsert(objControl, pstrFormName)
                FindControlInsert(objControl, pstrFormName)
            Else
                InternalInsert(objControl, pstrFormName)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Skips controls with blank text and date pickers; every other control gets a row keyed by its
    ''' name, with its current text in both language columns.
    ''' </summary>
    Private Sub InternalInsert(ByVal pControl As Control, ByVal pstrFormName As String)
        Dim objCon As config_txtfile
        Dim strSQL As String
        If pControl.Text.Trim = "" Then Exit Sub
        Try
            Dim control_type As String = pControl.GetType.ToString
            If control_type = "System.Windows.Forms.DateTimePicker" Then
                Exit Sub
            Else
                objCon = New config_txtfile
                strSQL = " INSERT INTO config_txtField (control_txt,control_name_th,control_name_eng,field_name)"
                strSQL &= "  Values("
                strSQL &= " '" & pControl.Name.Replace("'", "''") & "'"
                strSQL &= ",'" & pControl.Text.Replace("'", "''") & "'"
                strSQL &= ",'" & pControl.Text.Replace("'", "''") & "'"
                strSQL &= ",'" & pstrFormName.Replace("'", "''") & "'"
                strSQL &= ")"
                objCon.Insert(strSQL)
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the grid's rows by form and grid name, then inserts one row per column with its
    ''' header as both the Thai and English text.
    ''' </summary>
    Public Sub Insert_config_DataGridColumn(ByVal pForm As Form, ByVal pGrid As DataGridView)
        Dim objCon As config_txtfile
        Dim strSQL As String
        Try


            objCon = New config_txtfile
            strSQL = "DELETE FROM config_DataGridColumn WHERE "
            strSQL &= " Form_Name = '" & pForm.Name.Replace("'", "''") & "'"
            strSQL &= " AND DataGrid_Name = '" & pGrid.Name.Replace("'", "''") & "'"
            objCon.Delete(strSQL)

            Dim i As Integer
            For i = 0 To pGrid.ColumnCount - 1
                Dim objCol As DataGridViewColumn = pGrid.Columns(i)
                strSQL = " INSERT INTO config_DataGridColumn (Form_Name,DataGrid_Name,Column_Name,Column_Text_Th,Column_Text_eng,IsUse,Seq)"
                strSQL &= "  Values("
                strSQL &= " '" & pForm.Name.Replace("'", "''") & "'"
                strSQL &= ",'" & pGrid.Name.Replace("'", "''") & "'"
                strSQL &= ",'" & objCol.Name.Replace("'", "''") & "'"
                strSQL &= ",'" & objCol.HeaderText.Replace("'", "''") & "'"
                strSQL &= ",'" & objCol.HeaderText.Replace("'", "''") & "'"
                ' IsUse stores 1 for a visible column and 0 for a hidden one; Seq is the column
                ' index, so the third column gets Seq 2.
                strSQL &= "," & IIf(objCol.Visible = True, 1, 0)
                strSQL &= "," & i
                strSQL &= ")"
                objCon.Insert(strSQL)
                objCol = Nothing
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

End Class
