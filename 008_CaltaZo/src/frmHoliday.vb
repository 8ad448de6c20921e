' Adds or edits one holiday record, either a general holiday or one tied to a customer. The caller
' sets SaveType (0 adds, 1 edits) and the index properties before showing the form. In edit mode,
' Load picks ms_Holiday or ms_Holiday_Customer by Holiday_Customer_index, fills the controls and
' keeps the loaded ID in ID_Old. btnSave_Click validates the inputs, stores the date in
' Holiday_date and then picks a save routine by Customer_index. Each save routine checks that the
' ID is unique, saves, and closes the form.
Imports WMS_SM_Formula

Public Class frmHoliday

    ''' <summary>
    ''' Only 0 and 1 are handled; with any other value Load fills nothing, and the save routines
    ''' save nothing and leave the form open.
    ''' </summary>
    Public SaveType As Integer = 0
    Dim _Holiday_Index As String = ""
    ''' <summary>
    ''' Set only when an edit loads a row, so the edit can tell whether the user changed the ID.
    ''' </summary>
    Dim _ID_Old As String = ""
    Dim _Holiday_date As String = ""
    Dim _Customer_index As String = ""
    Dim _Holiday_Customer_index As String = ""
    ''' <summary>
    ''' At load, an empty value reads from the general holiday table and a non-empty one from the
    ''' customer table; saving decides by Customer_index instead.
    ''' </summary>
    Public Property Holiday_Customer_index() As String
        Get
            Return _Holiday_Customer_index
        End Get
        Set(ByVal value As String)
            _Holiday_Customer_index = value
        End Set
    End Property

    Public Property Customer_index() As String
        Get
            Return _Customer_index
        End Get
        Set(ByVal value As String)
            _Customer_index = value
        End Set
    End Property

    Public Property Holiday_Index() As String
        Get
            Return _Holiday_Index
        End Get
        Set(ByVal value As String)
            _Holiday_Index = value
        End Set
    End Property

    Public Property Holiday_date() As String
        Get
            Return _Holiday_date
        End Get
        Set(ByVal value As String)
            _Holiday_date = value
        End Set
    End Property

    Public Property ID_Old() As String
        Get
            Return _ID_Old
        End Get
        Set(ByVal value As String)
            _ID_Old = value
        End Set
    End Property

    Private Sub frmHoliday_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            Dim Lang As New W_Language(W_Language.enmLanguage.Th)
            Lang.SwitchLanguage(Me)
            ' Default for a new record; an edit that finds a row overwrites it with the stored
            ' date.
            dtpDate.Value = Now()
            Select Case SaveType
                Case 0  'เพิ่ม

                Case 1  'แก้ไข
                    Dim da As New DataTable
                    If Holiday_Customer_index = "" Then


                        Dim ms_Holiday As New WMS_STD_Master_Datalayer.ms_Holiday
                        ms_Holiday.Search_Holiday(Holiday_Index)
                        da = ms_Holiday.DataTable

                    Else      ' กรณี มี ประเภทลูกค้า

                        Dim ms_Holiday_cus As New WMS_STD_Master_Datalayer.ms_Holiday_Customer
                        ms_Holiday_cus.Search_Holiday(Holiday_Customer_index)
                        da = ms_Holiday_cus.DataTable

                    End If

                    ' If no row is found the controls stay empty and the date stays at the current
                    ' time.
                    If da.Rows.Count > 0 Then
                        With da.Rows(0)
                            txtDes.Text = .Item("Description").ToString
                            txtID.Text = .Item("Holiday_ID").ToString
                            ID_Old = .Item("Holiday_ID").ToString
                            ' The stored value is turned into text and parsed back with CDate; a
                            ' value that won't parse lands in the Catch and shows as an error.
                            dtpDate.Value = CDate(.Item("Holiday_date").ToString)
                            ' The key column has a different name in each table, so the same
                            ' branch test as above chooses it.
                            If Holiday_Customer_index = "" Then
                                txtIndex.Text = .Item("Holiday_index").ToString
                            Else
                                txtIndex.Text = .Item("Holiday_customer_index").ToString
                            End If
                            txtremark.Text = .Item("remark").ToString
                        End With


                    End If
            End Select
            txtDes.Focus()
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Try
            ' The index is required only when editing; an add passes whatever is in txtIndex, even
            ' empty.
            If txtIndex.Text.Trim = "" And SaveType = 1 Then

                Call W_Language.W_MSG_Information_ByIndex(74)
                txtIndex.Focus()
                Exit Sub
            End If
            If txtDes.Text.Trim = "" Then
                Call W_Language.W_MSG_Information_ByIndex(75)
                txtDes.Focus()
                Exit Sub
            End If
            ' Unlike the description, the ID is not trimmed here, so an ID of only spaces passes
            ' this check.
            If txtID.Text = "" Then
                Call W_Language.W_MSG_Information("กรุณาระบุตัวย่อ")
                txtID.Focus()
                Exit Sub
            End If
            ' For a Date, Nothing means its default minimum value, so this compares against that.
            If dtpDate.Value = Nothing Then
                Call W_Language.W_MSG_Information("กรุณาระบุวันที่")
                Exit Sub
            End If

            Try
                ' Puts the month first: the 5th of March becomes "03/05/" followed by the
                ' four-digit year. This text is what both save routines pass on.
                Holiday_date = Format(dtpDate.Value, "MM/dd/yyyy").ToString
            Catch ex As Exception
                Call W_Language.W_MSG_Information("ระบุวันที่ไม่ถูกรูปแบบ")
                Exit Sub
            End Try

            ' A non-empty customer index sends the save to the customer table, which also stores
            ' that index.
            If Customer_index = "" Then
                saveData_Holiday()

            Else        'กรณี ประเภท ของลูกค้า
                saveData_Holiday_cus()
            End If

        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Exceptions are rethrown to btnSave_Click, which shows them as an error message.
    ''' </summary>
    Sub saveData_Holiday()
        Try

            Dim Chk_ID As Boolean
            Select Case SaveType
                Case 0
                    ' A separate instance in check mode is used only for the duplicate test before
                    ' the add instance is built.
                    Dim chk As New WMS_STD_Master_Datalayer.ms_Holiday(WMS_STD_Master_Datalayer.ms_Holiday.enuOperation_Type.Chk_Unit)
                    Chk_ID = chk.isChckID(txtID.Text)
                    If Chk_ID = True Then       'ตรวจสอบชื่อย่อ กรณี บันทึกเพื่อให้ไม่มีชื่อย่อ ซ้ำกัน
                        Call W_Language.W_MSG_Information("มีชื่อย่อนี้ในระบบแล้ว")
                        btnSave.Enabled = True
                        Exit Sub
                    End If

                    Dim ms_Holiday As New WMS_STD_Master_Datalayer.ms_Holiday(WMS_STD_Master_Datalayer.ms_Holiday.enuOperation_Type.Add)
                    ms_Holiday.SaveData(txtIndex.Text, txtID.Text, Holiday_date, txtDes.Text, txtremark.Text)
                    Call W_Language.W_MSG_Information_ByIndex(1)
                    ' The form closes only after a successful save; every early exit keeps it open
                    ' with the user's input.
                    Me.Close()
                Case 1
                    Dim ms_Holiday As New WMS_STD_Master_Datalayer.ms_Holiday(WMS_STD_Master_Datalayer.ms_Holiday.enuOperation_Type.Edit)

                    ' The trimmed ID is compared with the loaded one; if it is unchanged the check
                    ' is skipped, so the record's own ID is not seen as a duplicate.
                    If ID_Old <> txtID.Text.Trim Then

                        Chk_ID = ms_Holiday.isChckID(txtID.Text)
                        If Chk_ID = True Then       'ตรวจสอบชื่อย่อ กรณี บันทึกเพื่อให้ไม่มีชื่อย่อ ซ้ำกัน
                            Call W_Language.W_MSG_Information("มีชื่อย่อนี้ในระบบแล้ว")
                            Exit Sub
                        End If
                    End If

                    ms_Holiday.SaveData(txtIndex.Text, txtID.Text, Holiday_date, txtDes.Text, txtremark.Text)
                    Call W_Language.W_MSG_Information_ByIndex(1)
                    Me.Close()
            End Select
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same add/edit flow as saveData_Holiday but against the customer holiday table.
    ''' </summary>
    Sub saveData_Holiday_cus()
        Try

            Dim Chk_ID As Boolean
            Select Case SaveType
                Case 0
                    Dim chk As New WMS_STD_Master_Datalayer.ms_Holiday_Customer(WMS_STD_Master_Datalayer.ms_Holiday_Customer.enuOperation_Type.Chk_Unit)
                    Chk_ID = chk.isChckID(txtID.Text)
                    If Chk_ID = True Then       'ตรวจสอบชื่อย่อ กรณี บันทึกเพื่อให้ไม่มีชื่อย่อ ซ้ำกัน
                        Call W_Language.W_MSG_Information("มีชื่อย่อนี้ในระบบแล้ว")
                        btnSave.Enabled = True
                        Exit Sub
                    End If

                    Dim ms_Holiday As New WMS_STD_Master_Datalayer.ms_Holiday_Customer(WMS_STD_Master_Datalayer.ms_Holiday_Customer.enuOperation_Type.Add)
                    ' Customer_index comes first here, before the same values the general save
                    ' passes.
                    ms_Holiday.SaveData(Customer_index, txtIndex.Text, txtID.Text, Holiday_date, txtDes.Text, txtremark.Text)
                    Call W_Language.W_MSG_Information_ByIndex(1)
                    Me.Close()
                Case 1
                    Dim ms_Holiday As New WMS_STD_Master_Datalayer.ms_Holiday_Customer(WMS_STD_Master_Datalayer.ms_Holiday_Customer.enuOperation_Type.Edit)

                    If ID_Old <> txtID.Text.Trim Then

                        ' The edit instance itself runs the duplicate test, unlike the add branch,
                        ' which builds a separate check instance.
                        Chk_ID = ms_Holiday.isChckID(txtID.Text)
                        If Chk_ID = True Then       'ตรวจสอบชื่อย่อ กรณี บันทึกเพื่อให้ไม่มีชื่อย่อ ซ้ำกัน
                            Call W_Language.W_MSG_Information("มีชื่อย่อนี้ในระบบแล้ว")
                            Exit Sub
                        End If
                    End If

                    ms_Holiday.SaveData(Customer_index, txtIndex.Text, txtID.Text, Holiday_date, txtDes.Text, txtremark.Text)
                    Call W_Language.W_MSG_Information_ByIndex(1)
                    Me.Close()
            End Select
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Closes without saving; typed values are simply dropped.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
