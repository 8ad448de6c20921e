' Shows a dialog for adding or editing one holiday, stored either as a general holiday or as a
' holiday for one customer. Before showing the form, the caller sets SaveType (0 adds, 1 edits)
' and the index properties. On load, an edit reads its row through the general or the customer
' data layer, chosen by Holiday_Customer_index. The save button validates the inputs and stores
' Holiday_date as text. It then routes to saveData_Holiday or saveData_Holiday_cus by
' Customer_index, and each of those checks the abbreviation for duplicates before writing and
' closing.
Imports WMS_STD_Formula
Imports WMS_STD_Formula.W_Language
Public Class frmHoliday

    ' *********************************
    ' Class : frmHoliday Use for insert / update
    ' Create date : 05/02/2552
    ' *********************************


    ' *********************************
    ' Property
    ' *********************************
    Public SaveType As Integer = 0


    '------------- Initial Properties -------------
    Private _Holiday_Index As String = ""
    '------------- Initial Properties ----------------

    '------------- Initial Properties -------------
    Private _ID_Old As String = ""
    '------------- Initial Properties ------------

    '------------- Initial Properties -------------
    Private _Holiday_date As String = ""
    '------------- Initial Properties ----------------

    '------------- Initial Properties -------------
    Private _Customer_index As String = ""
    ''' <summary>
    ''' When this is non-empty, Load reads from the customer holiday table by this key and shows it
    ''' in txtIndex. When it is empty, Load uses Holiday_Index instead.
    ''' </summary>
    Private _Holiday_Customer_index As String = ""
    '------------- Initial Properties ----------------

    Public Property Holiday_Customer_index() As String
        Get
            Return _Holiday_Customer_index
        End Get
        Set(ByVal value As String)
            _Holiday_Customer_index = value
        End Set
    End Property

    ''' <summary>
    ''' Only the save path reads this. A non-empty value sends the save to the customer table and
    ''' becomes the first argument of its SaveData.
    ''' </summary>
    Public Property Customer_index() As String
        Get
            Return _Customer_index
        End Get
        Set(ByVal value As String)
            _Customer_index = value
        End Set
    End Property
    ''' <summary>
    ''' This is the lookup key Load uses for a general holiday when Holiday_Customer_index is empty.
    ''' </summary>
    Public Property Holiday_Index() As String
        Get
            Return _Holiday_Index
        End Get
        Set(ByVal value As String)
            _Holiday_Index = value
        End Set
    End Property
    ''' <summary>
    ''' btnSave_Click fills this just before saving. Both save routines pass it instead of reading
    ''' dtpDate themselves.
    ''' </summary>
    Public Property Holiday_date() As String
        Get
            Return _Holiday_date
        End Get
        Set(ByVal value As String)
            _Holiday_date = value
        End Set
    End Property
    ''' <summary>
    ''' This holds the abbreviation as loaded for an edit. In add mode it stays empty, so in edit
    ''' mode a duplicate check runs only when the user has changed txtID.
    ''' </summary>
    Public Property ID_Old() As String
        Get
            Return _ID_Old
        End Get
        Set(ByVal value As String)
            _ID_Old = value
        End Set
    End Property


    ''' <summary>
    ''' Switches the form's captions to Thai, then prepares the controls for the mode in SaveType.
    ''' Any exception is shown as an error message rather than stopping the form.
    ''' </summary>
    Private Sub frmHoliday_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim oLang As New W_Language(W_Module.enmLanguage.Thai)
            oLang.SwitchLanguage(Me, -10)

            ' This is the default date, so a new holiday starts at the current date and time.
            dtpDate.Value = Now

            Select Case SaveType
                Case 0
                Case 1
                    Dim MyRows As DataRow
                    Dim MyTable As New DataTable

                    ' Both data layers fill a DataTable that Load reads the same way. Only the key
                    ' and the index column differ.
                    If Holiday_Customer_index = "" Then
                        Dim oaData As New WMS_STD_Master_Datalayer.ms_Holiday
                        oaData.Search_Holiday(Holiday_Index)
                        MyTable = oaData.DataTable
                    Else
                        Dim oaData As New WMS_STD_Master_Datalayer.ms_Holiday_Customer
                        oaData.Search_Holiday(Holiday_Customer_index)
                        MyTable = oaData.DataTable
                    End If


                    ' If the search returns no row, the controls keep their defaults: empty text
                    ' and the current date. Only the first row is used.
                    If MyTable.Rows.Count > 0 Then
                        MyRows = MyTable.Rows(0)

                        ' -------------------------------------------------------
                        ' Call BinddingData to fild
                        ' -------------------------------------------------------
                        txtDes.Text = MyRows!Description.ToString
                        txtID.Text = MyRows!Holiday_ID.ToString
                        ' This is captured here so the save step can tell whether the abbreviation
                        ' was edited.
                        ID_Old = MyRows!Holiday_ID.ToString

                        ' The stored date is turned to text and parsed back with CDate, so it must
                        ' be readable in the current culture.
                        dtpDate.Value = CDate(MyRows!Holiday_date.ToString)

                        If Holiday_Customer_index = "" Then
                            txtIndex.Text = MyRows!Holiday_index.ToString
                        Else
                            txtIndex.Text = MyRows!Holiday_customer_index.ToString
                        End If

                        txtremark.Text = MyRows!remark.ToString
                        ' -------------------------------------------------------
                        ' Call BinddingData to fild
                        ' -------------------------------------------------------
                        MyRows = Nothing
                    End If
            End Select
            txtDes.Focus()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order, and the first one that fails shows a message and returns
    ''' without saving. An exception from the save routines ends in the Catch below as an error
    ''' message.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            'เช็ค่าว่าง ID
            If txtIndex.Text.Trim = "" And SaveType = 1 Then
                ' Only in edit mode does an empty index block the save. A new record may go on
                ' with txtIndex empty.
                W_MSG_Information_ByIndex(74)

                txtIndex.Focus()
                Return
            End If

            'เช็ค่าว่าง Description
            If txtDes.Text.Trim = "" Then
                W_MSG_Information_ByIndex(75)
                txtDes.Focus()
                Return
            End If

            ' Like the description, the abbreviation is trimmed here, so spaces alone do not pass
            ' this check.
            If txtID.Text.Trim = "" Then
                W_MSG_Information("กรุณาระบุตัวย่อ")
                txtID.Focus()
                Return
            End If

            If dtpDate.Value = Nothing Then
                W_MSG_Information("กรุณาระบุวันที่")
                Return
            End If

            Try
                ' The value is built with a fixed month-day-year pattern. In .NET the "/" in this
                ' pattern becomes the current culture's date separator.
                Holiday_date = Format(dtpDate.Value, "MM/dd/yyyy").ToString
            Catch ex As Exception
                W_MSG_Information("ระบุวันที่ไม่ถูกรูปแบบ")
                Return
            End Try

            ' -------------------------------------------------------
            ' Save Data
            ' -------------------------------------------------------
            If Customer_index = "" Then
                saveData_Holiday()
            Else
                saveData_Holiday_cus()
            End If

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' -------------------------------------------------------
    '''Save Data
    ''' ------------------------------------------------------- 
    ''' </summary>
    ''' <remarks></remarks>
    Sub saveData_Holiday()
        ' Add mode first asks a CheckDup instance whether the abbreviation exists, then inserts
        ' through a separate Insert instance. Edit mode uses one Update instance for both the
        ' check and the write.
        Try
            Dim isResult As Boolean
            Select Case SaveType
                Case 0
                    Dim oaData As New WMS_STD_Master_Datalayer.ms_Holiday(WMS_STD_Master_Datalayer.ms_Holiday.enuOperation_Type.CheckDup)
                    isResult = oaData.isChckID(txtID.Text)
                    If isResult = True Then
                        W_MSG_Information("มีชื่อย่อนี้ในระบบแล้ว")
                        ' Save is enabled again so the user can correct the abbreviation and
                        ' retry.
                        btnSave.Enabled = True
                        Return
                    Else

                        Dim oaData2 As New WMS_STD_Master_Datalayer.ms_Holiday(WMS_STD_Master_Datalayer.ms_Holiday.enuOperation_Type.Insert)
                        ' The arguments go in this order: index, abbreviation, date text,
                        ' description, remark.
                        oaData2.SaveData(txtIndex.Text, txtID.Text, Holiday_date, txtDes.Text, txtremark.Text)

                        W_MSG_Information_ByIndex(1) 'แจ้งบันทึกสำเร็จ
                        ' The form closes only after SaveData returns without an exception.
                        Me.Close()

                    End If
                Case 1
                    Dim oaData As New WMS_STD_Master_Datalayer.ms_Holiday(WMS_STD_Master_Datalayer.ms_Holiday.enuOperation_Type.Update)
                    ' The lookup is skipped when the abbreviation is unchanged. Otherwise the
                    ' record being edited would find itself and count as a duplicate.
                    If ID_Old <> txtID.Text.Trim Then
                        If oaData.isChckID(txtID.Text) = True Then
                            W_MSG_Information("มีชื่อย่อนี้ในระบบแล้ว")
                            Return
                        End If
                    End If
                    oaData.SaveData(txtIndex.Text, txtID.Text, Holiday_date, txtDes.Text, txtremark.Text)

                    W_MSG_Information_ByIndex(1) 'แจ้งบันทึกสำเร็จ
                    Me.Close()
            End Select
        Catch ex As Exception
            ' Errors are passed up to btnSave_Click, whose Catch displays them, so the form stays
            ' open after a failed write.
            Throw ex
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' This follows saveData_Holiday step for step but uses the customer data layer. Customer_index
    ''' is added as the first SaveData argument.
    ''' </summary>
    Sub saveData_Holiday_cus()
        Try
            Dim isResult As Boolean
            Select Case SaveType
                Case 0
                    Dim oaData As New WMS_STD_Master_Datalayer.ms_Holiday_Customer(WMS_STD_Master_Datalayer.ms_Holiday_Customer.enuOperation_Type.CheckDup)
                    isResult = oaData.isChckID(txtID.Text)
                    If isResult = True Then
                        W_MSG_Information("มีชื่อย่อนี้ในระบบแล้ว")
                        btnSave.Enabled = True
                        Return
                    Else

                        Dim oaData2 As New WMS_STD_Master_Datalayer.ms_Holiday_Customer(WMS_STD_Master_Datalayer.ms_Holiday_Customer.enuOperation_Type.Insert)
                        ' The arguments go in this order: customer, index, abbreviation, date
                        ' text, description, remark.
                        oaData2.SaveData(Customer_index, txtIndex.Text, txtID.Text, Holiday_date, txtDes.Text, txtremark.Text)

                        W_MSG_Information_ByIndex(1) 'แจ้งบันทึกสำเร็จ
                        Me.Close()

                    End If
                Case 1
                    Dim oaData As New WMS_STD_Master_Datalayer.ms_Holiday_Customer(WMS_STD_Master_Datalayer.ms_Holiday_Customer.enuOperation_Type.Update)
                    ' As in the general table, the duplicate check runs only when txtID differs
                    ' from the abbreviation loaded into ID_Old.
                    If ID_Old <> txtID.Text.Trim Then
                        If oaData.isChckID(txtID.Text) = True Then
                            W_MSG_Information("มีชื่อย่อนี้ในระบบแล้ว")
                            Return
                        End If
                    End If
                    oaData.SaveData(Customer_index, txtIndex.Text, txtID.Text, Holiday_date, txtDes.Text, txtremark.Text)

                    W_MSG_Information_ByIndex(1) 'แจ้งบันทึกสำเร็จ
                    Me.Close()
            End Select
        Catch ex As Exception
            ' Errors go back to btnSave_Click, which shows them.
            Throw ex
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' -------------------------------------------------------
    '''Exit form
    ''' ------------------------------------------------------- 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        ' Closes without saving, so anything typed in the form is discarded.
        Me.Close()

    End Sub

End Class
