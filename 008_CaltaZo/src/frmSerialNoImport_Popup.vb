' Lets a user pick an Excel workbook and sheet, reads its serial and asset rows through the Jet
' OLE DB provider, and checks each row before the caller uses it. LoadDataFromFile checks the data
' in three ways: blank keys, duplicates within the file, and database lookups against
' tb_AssetLocationBalance chosen by _Mode. It writes every problem into an added Comment column.
' Rows with comments are sorted to the top of the grid and shaded pink. The caller sets _Mode
' before showing the form and reads _boolResult and _odtResult after it closes; Save closes with a
' true result only when no grid row carries a comment.
Imports GarteMex
Imports WMS_SM_Formula


Public Class frmSerialNoImport_Popup

    ''' <summary>
    ''' Chooses the database check: AddNew rejects serial or asset numbers that already exist,
    ''' Update rejects ones that are missing or whose first matching record has a nonzero
    ''' ReserveQty.
    ''' </summary>
    Public Enum Mode
        AddNew = 1
        Update = 2
    End Enum
    ''' <summary>
    ''' Points to the same table shown in the grid, so its Comment values are the ones filled in by
    ''' the row checks.
    ''' </summary>
    Public _odtResult As New DataTable
    Public _boolResult As Boolean = False
    ''' <summary>
    ''' Must be set before loading; left at its default of 0 it matches neither case, so no database
    ''' check runs.
    ''' </summary>
    Public _Mode As Mode
    Private Sub btnImportData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportData.Click
        Try


            If txtFilePath.Text.Trim = "" Then
                W_Language.W_MSG_Information("กรุณาเลือก File ที่จะทำการนำเข้าข้อมูล Serial ก่อน")
                btnBrowse.Focus()
                Exit Sub
            End If

            If txtWorkSheet.Text.Trim = "" Then
                W_Language.W_MSG_Information("กรุณาระบุ Work Sheet")
                txtWorkSheet.Focus()
                Exit Sub
            End If

            ' Clears rows from a previous load before reading the new sheet.
            grdSerialImport.Rows.Clear()
            LoadDataFromFile(txtFilePath.Text, txtWorkSheet.Text)

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try

    End Sub
    Public Sub LoadDataFromFile(ByVal pstrFileName As String, ByVal pstrWorkSheet As String)
        Try
            ' Starts as not accepted, is set once the required columns are found, and any faulty row below clears the flag.
            _boolResult = False
            ' HDR=Yes takes column names from the sheet's first row, and IMEX=1 reads mixed-type
            ' columns as text, so the string comparisons below work.
            Dim strConn As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & pstrFileName & _
            ";Extended Properties=""Excel 8.0;HDR=Yes;IMEX=1"";"
            If pstrFileName = "" Or pstrWorkSheet = "" Then
                Exit Sub
            End If

            Dim connection As OleDb.OleDbConnection = New OleDb.OleDbConnection(strConn)
            Dim dataAdapter As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter()
            Dim odtText As New DataTable
            With dataAdapter
                ' The "$" suffix addresses the whole named sheet. The constant Comment column
                ' gives every row a slot for error text. A row holding only spaces still passes
                ' this filter and is caught by the blank check below.
                .SelectCommand = New OleDb.OleDbCommand("SELECT *,'' as Comment  FROM [" & pstrWorkSheet & "$] WHERE (Serial_no <> '' OR Asset_No <> '')", connection)
                .Fill(odtText)
            End With



            ' Column lookup ignores case, so a header written as Serial_No satisfies "serial_no".
            If Not odtText.Columns.Contains("serial_no") Then
                W_Language.W_MSG_Information("พบความผิดพลาดของข้อมูล ไม่พบ Columns ชื่อ Serial_No ใน " & pstrWorkSheet & " ดังกล่าว")
                Exit Sub
            End If

            If Not odtText.Columns.Contains("asset_no") Then
                W_Language.W_MSG_Information("พบความผิดพลาดของข้อมูล ไม่พบ Columns ชื่อ asset_no ใน " & pstrWorkSheet & " ดังกล่าว")
                Exit Sub
            End If

            If Not odtText.Columns.Contains("TID") Then
                W_Language.W_MSG_Information("พบความผิดพลาดของข้อมูล ไม่พบ Columns ชื่อ TID ใน " & pstrWorkSheet & " ดังกล่าว")
                Exit Sub
            End If

            If Not odtText.Columns.Contains("MID") Then
                W_Language.W_MSG_Information("พบความผิดพลาดของข้อมูล ไม่พบ Columns ชื่อ MID ใน " & pstrWorkSheet & " ดังกล่าว")
                Exit Sub
            End If

            _boolResult = True
            _odtResult = odtText
            Dim odtrResult() As DataRow
            ' Messages are appended with a trailing ";", so one row can show several faults at
            ' once.
            For Each odrText As DataRow In odtText.Rows
                ' For example, Serial_no "  " and Asset_No " " both trim to empty, so the row is
                ' marked and the result becomes false.
                If odrText.Item("Serial_no").ToString.Trim = "" And odrText.Item("Asset_No").ToString.Trim = "" Then
                    odrText.Item("Comment") = " ERROR - จำเป็นต้องมีข้อมูล Serail No หรือ Asset No;"
                    _boolResult = False
                End If

                If Not odrText.Item("Serial_no").ToString.Trim = "" Then
                    ' Select also returns the row itself, so a count above 1 means a duplicate,
                    ' and every copy gets the message; doubling quotes keeps values like O'Neil
                    ' valid in the filter.
                    odtrResult = odtText.Select(" Serial_No = '" & odrText.Item("Serial_no").ToString.Replace("'", "''").Trim & "'")
                    If odtrResult.Length > 1 Then
                        odrText.Item("Comment") &= " ERROR - พบข้อมูล Serial No ซ้ำกันใน File นี้;"
                        _boolResult = False
                    End If
                End If

                If Not odrText.Item("Asset_no").ToString.Trim = "" Then
                    odtrResult = odtText.Select(" Asset_No = '" & odrText.Item("Asset_no").ToString.Replace("'", "''").Trim & "'")
                    If odtrResult.Length > 1 Then
                        odrText.Item("Comment") &= " ERROR - พบข้อมูล Asset No ซ้ำกันใน File นี้;"
                        _boolResult = False
                    End If
                End If

                Select Case _Mode
                    Case Mode.AddNew
                        ' The lookup passes an extra AND condition to GetAllAsDataTable and then
                        ' reads the matching records from GetDataTable.
                        Dim otbAssetTrans As New tb_AssetLocationBalance

                        If Not odrText.Item("Serial_no").ToString.Trim = "" Then
                            otbAssetTrans.GetAllAsDataTable(" AND serial_no = '" & odrText.Item("Serial_no").ToString.Replace("'", "''").Trim & "'")
                            Dim odtResult As DataTable = otbAssetTrans.GetDataTable
                            If odtResult.Rows.Count > 0 Then
                                odrText.Item("Comment") &= " ERROR - พบข้อมูล Serial No นี้ในฐานข้อมูลแล้ว;"
                                _boolResult = False
                            End If
                        End If

                        If Not odrText.Item("Asset_no").ToString.Trim = "" Then
                            otbAssetTrans.GetAllAsDataTable(" AND Asset_no = '" & odrText.Item("Asset_no").ToString.Replace("'", "''").Trim & "'")
                            Dim odtResult As DataTable = otbAssetTrans.GetDataTable
                            If odtResult.Rows.Count > 0 Then
                                odrText.Item("Comment") &= " ERROR - พบข้อมูล Asset No นี้ในฐานข้อมูลแล้ว;"
                                _boolResult = False
                            End If
                        End If

                    Case Mode.Update

                        Dim otbAssetTrans As New tb_AssetLocationBalance
                        ' Holds the in-use message so it is appended once, even when both the
                        ' serial and the asset lookups find a reserved record.
                        Dim ostrComment As String = ""
                        If Not odrText.Item("serial_no").ToString.Trim = "" Then
                            otbAssetTrans.GetAllAsDataTable(" AND serial_no = '" & odrText.Item("Serial_no").ToString.Replace("'", "''").Trim & "'")
                            Dim odtResult As DataTable = otbAssetTrans.GetDataTable
                            If odtResult.Rows.Count = 0 Then
                                odrText.Item("Comment") &= " ERROR - ไม่พบข้อมูล Serial No นี้ในฐานข้อมูล;"
                                _boolResult = False
                            Else
                                ' Only the first matching record's ReserveQty is checked.
                                If odtResult.Rows.Item(0).Item("ReserveQty") <> 0 Then
                                    ostrComment = " ERROR - รายการนี้กำลังใช้งานอยู่;"
                                    _boolResult = False
                                End If
                            End If
                        End If

                        If Not odrText.Item("Asset_no").ToString.Trim = "" Then
                            otbAssetTrans.GetAllAsDataTable(" AND Asset_no = '" & odrText.Item("Asset_no").ToString.Replace("'", "''").Trim & "'")
                            Dim odtResult As DataTable = otbAssetTrans.GetDataTable
                            If odtResult.Rows.Count = 0 Then
                                odrText.Item("Comment") &= " ERROR - ไม่พบข้อมูล Asset No นี้ในฐานข้อมูล;"
                                _boolResult = False
                            Else
                                If odtResult.Rows.Item(0).Item("ReserveQty") <> 0 Then
                                    ostrComment = " ERROR - รายการนี้กำลังใช้งานอยู่;"
                                    _boolResult = False
                                End If
                            End If
                        End If
                        odrText.Item("Comment") &= ostrComment
                End Select

            Next

            ' Descending order puts rows whose Comment starts with " ERROR" above rows with an
            ' empty comment, so failing rows show first.
            odtText.DefaultView.Sort = "Comment DESC"
            grdSerialImport.DataSource = odtText.DefaultView
            ' Counts all loaded rows, including the failing ones.
            lblTotal.Text = CStr(odtText.Rows.Count) & "รายการ"

            ' Uses the designer columns named col_*, because automatic column generation is turned
            ' off when the form loads.
            If grdSerialImport.Rows.Count > 0 Then
                For i = 0 To grdSerialImport.Rows.Count - 1
                    With grdSerialImport.Rows(i)
                        If .Cells("col_Comment").Value <> "" Then
                            .Cells("col_serial_no").Style.BackColor = Color.Pink
                            .Cells("col_Comment").Style.BackColor = Color.Pink
                            .Cells("col_Asset_no").Style.BackColor = Color.Pink
                            .Cells("col_TID").Style.BackColor = Color.Pink
                            .Cells("col_MID").Style.BackColor = Color.Pink
                        End If
                    End With
                Next
            End If

        Catch ex As Exception
            ' Passes the error up to btnImportData_Click, which shows its message.
            Throw ex
        End Try
    End Sub


    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Clearing the flag tells the caller the import was cancelled.
        _boolResult = False
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try

            Dim i As Integer = 0
            ' Re-checks the grid's comment cells, not _boolResult. With no rows loaded the loop
            ' does nothing and the form closes with a true result.
            For i = 0 To grdSerialImport.RowCount - 1
                If Not grdSerialImport.Rows.Item(i).Cells.Item("col_Comment").Value.ToString.Trim = "" Then
                    W_Language.W_MSG_Information("พบความผิดพลาดของข้อมูล กรุณาตรวจสอบข้อมูลใหม่อีกครั้ง")
                    Exit Sub
                End If
            Next

            _boolResult = True
            Me.Close()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtFilePath.Text = OpenFileDialog1.FileName.Trim
            ' A new file choice clears the rows shown for the previous file.
            grdSerialImport.Rows.Clear()
        End If
    End Sub

    Private Sub frmSerialNoImport_Popup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Switches the form's texts and the grid's column headers to Thai through W_Language
        ' before the user sees them.
        Dim o_Language As New W_Language(W_Language.enmLanguage.Thai)
        Call o_Language.SwitchLanguage(Me)
        Call o_Language.SW_Language_Column(Me, grdSerialImport)

        Me.grdSerialImport.AutoGenerateColumns = False

    End Sub
End Class
