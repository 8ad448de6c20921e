' Lets the user pick an Excel file and worksheet, reads the sheet through the Jet OLE DB provider,
' and lists each serial number in a grid with a comment when it is flagged. A serial is flagged
' when it appears more than once in the sheet, or when tb_AssetLocationBalance already returns a
' row for it. Flagged rows are inserted at the top of the grid in pink. Results are exposed
' through the public fields _odtResult and _boolResult. The expected order is Browse, then Import,
' then Save; Save closes the form only when no row has a comment.
Imports System.Data.OleDb

Imports WMS_SM_Formula
Imports WMS_SM_Formula.W_Language
Imports CaltaZo


Public Class frmSerialNoImport_Popup

    ''' <summary>
    ''' Receives the whole sheet table, including any rows after the first blank one that the check
    ''' loop never reaches.
    ''' </summary>
    Public _odtResult As New DataTable
    Public _boolResult As Boolean = False
    Private Sub btnImportData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportData.Click
        Try
            If txtFilePath.Text.Trim = "" Then
                W_MSG_Information("กรุณาเลือก File ที่จะทำการนำเข้าข้อมูล Serial ก่อน")
                btnBrowse.Focus()
                Exit Sub
            End If

            If txtWorkSheet.Text.Trim = "" Then
                W_MSG_Information("กรุณาระบุ Work Sheet")
                txtWorkSheet.Focus()
                Exit Sub
            End If

            Call LoadDataFromFile(txtFilePath.Text, txtWorkSheet.Text)

        Catch ex As Exception
            W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub
    Sub LoadDataFromFile(ByVal pstrFileName As String, ByVal pstrWorkSheet As String)
        Try
            ' Starts as False, is set once the Serial_No column is found; any flagged row sets it False.
            _boolResult = False

            ' HDR=Yes takes column names such as Serial_No from the first sheet row. IMEX=1 asks
            ' Jet to read mixed-type columns as text.
            Dim strSQL As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & pstrFileName & ";" & "Extended Properties=""Excel 8.0;HDR=Yes;IMEX=1"";"

            ' This runs after the connection string is built. An empty argument returns with
            ' _boolResult still False.
            If pstrFileName = "" Or pstrWorkSheet = "" Then Exit Sub


            Dim cn As New OleDbConnection(strSQL)
            'Open Dataset, read from excel file
            Dim da As New OleDbDataAdapter
            Dim dt As New DataTable

            With da
                ' Removing "]" keeps the name from closing the bracket early. The "$" suffix
                ' addresses a worksheet, so "Sheet1" becomes [Sheet1$].
                .SelectCommand = New OleDbCommand("SELECT * FROM [" & pstrWorkSheet.Replace("]", "") & "$] ", cn)
                .Fill(dt)
            End With

            If dt.Columns.Contains("serial_no") = False Then
                W_MSG_Information("พบความผิดพลาดของข้อมูล ไม่พบ Columns ชื่อ Serial_No ใน " & pstrWorkSheet & " ดังกล่าว")
                Exit Sub
            End If

            _boolResult = True
            _odtResult = dt

            Dim drDr As DataRow

            'Loop ตามจำนวนของ Serial No .....
            For Each drDr In dt.Rows
                ' Only the first column is tested, and the first blank value ends the whole check.
                If drDr(0).ToString.Trim = "" Then Exit For

                '1.Check Serial ใน DT นำเข้าข้อมูล ...
                Dim drs() As DataRow = dt.Select(" Serial_no = '" & drDr("Serial_no").ToString.Trim.Replace("'", "''") & "'")
                Dim llngRows As Integer

                If drs.Length > 1 Then
                    'Add เข้า TOP ...
                    grdSerialImport.Rows.Insert(0, 1)
                    llngRows = 0
                Else
                    llngRows = grdSerialImport.Rows.Add()
                End If

                Dim loDgvRow As DataGridViewRow = grdSerialImport.Rows(llngRows)
                '2. Check Serial No นี้เคยเข้าระบบไปแล้วหรือยัง....
                If drs.Length > 1 Then
                    loDgvRow.Cells("col_serial_no").Value = drDr(0).ToString.Trim
                    loDgvRow.Cells("col_Comment").Value = "พบข้อมูล Serial Number ซ้ำกันใน File นี้"
                    'Set สีเลยส์
                    loDgvRow.Cells("col_serial_no").Style.BackColor = Color.Pink
                    loDgvRow.Cells("col_Comment").Style.BackColor = Color.Pink
                    _boolResult = False
                Else
                    Dim ltb_AssetLocationBalance As New tb_AssetLocationBalance
                    ' The filter is a fragment that starts with AND. Single quotes are doubled the
                    ' same way as in the in-sheet lookup.
                    ltb_AssetLocationBalance.GetAllAsDataTable(" AND serial_no = '" & drDr(0).ToString.Trim.Replace("'", "''") & "'")

                    Dim ldt_AssetLocationBalance As DataTable
                    ldt_AssetLocationBalance = ltb_AssetLocationBalance.GetDataTable

                    If ldt_AssetLocationBalance.Rows.Count > 0 Then
                        ' Row 76 has already appended a row for this serial. An existing serial
                        ' gets a new top row instead, which leaves the appended row empty.
                        grdSerialImport.Rows.Insert(0, 1)
                        llngRows = 0
                    End If

                    grdSerialImport.BeginEdit(True)
                    Dim loDgvRow2 As DataGridViewRow = grdSerialImport.Rows(llngRows)


                    If ldt_AssetLocationBalance.Rows.Count > 0 Then
                        loDgvRow2.Cells("col_serial_no").Value = drDr(0).ToString.Trim
                        loDgvRow2.Cells("col_Comment").Value = " Error - พบข้อมูล Serial Number นี้ในฐานข้อมูลแล้ว"
                        loDgvRow2.Cells("col_serial_no").Style.BackColor = Color.Pink
                        loDgvRow2.Cells("col_Comment").Style.BackColor = Color.Pink
                        _boolResult = False
                    Else
                        loDgvRow2.Cells("col_serial_no").Value = drDr(0).ToString.Trim
                        loDgvRow2.Cells("col_Comment").Value = ""
                    End If
                    loDgvRow2 = Nothing
                    grdSerialImport.EndEdit()

                End If
                loDgvRow = Nothing
                ' Removes the empty appended row left by the case above. A serial found in the
                ' database therefore ends up only at the top of the grid.
                If grdSerialImport.Rows(grdSerialImport.Rows.Count - 1).Cells("col_serial_no").Value = "" Then
                    grdSerialImport.Rows.RemoveAt(grdSerialImport.Rows.Count - 1)
                End If
            Next


            ' Counts all sheet rows, including blank ones past the point where the loop stopped.
            lblTotal.Text = dt.Rows.Count & " รายการ"

        Catch ex As Exception
            ' Passes the error up to btnImportData_Click, which displays its message.
            Throw ex
        End Try
    End Sub


    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' Checks every grid row. Any non-empty comment, whether a duplicate or an existing
            ' serial, blocks saving.
            Dim lngCount As Integer = grdSerialImport.RowCount - 1

            For i As Integer = 0 To lngCount
                If grdSerialImport.Rows(i).Cells("col_Comment").Value.ToString.Trim <> "" Then
                    W_MSG_Information("พบความผิดพลาดของข้อมูล กรุณาตรวจสอบข้อมูลใหม่อีกครั้ง")
                    Exit Sub
                End If
            Next

            ' _boolResult becomes True here only when every comment is empty. Otherwise the method
            ' returns earlier and the form stays open.
            _boolResult = True
            Close()
        Catch ex As Exception
            W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtFilePath.Text = OpenFileDialog1.FileName.Trim
            ' Only browsing clears the grid. Importing again without browsing appends to the
            ' existing rows.
            grdSerialImport.Rows.Clear()
        End If
    End Sub
    Private Sub frmSerialNoImport_Popup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Applies the Thai language setting to the form's controls and to the grid's columns.
        Dim lW_Language As W_Language = New W_Language(W_Language.enmLanguage.Thai)
        lW_Language.SwitchLanguage(Me)
        lW_Language.SW_Language_Column(Me, grdSerialImport)
    End Sub
End Class
