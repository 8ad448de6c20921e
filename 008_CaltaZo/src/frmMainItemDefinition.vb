' A Windows Forms screen that lists item definitions in a grid and opens a separate
' frmItemDefinition dialog to add or edit one. On load it applies Thai captions and fills the grid
' through ms_ItemDefinition's search. After that, every add, edit, delete and search reloads the
' grid through getSearchItemDefinition, which queries ms_ItemDefinition joined to ms_Process. The
' selected row's Col_ItemDefinition_Index cell is the key passed both to the dialog and to
' Delete_Master.
Imports GarteMex
Imports WMS_SM_Formula
Public Class frmMainItemDefinition
    Public SaveType As Integer = 0  '02-03-54
    Private _ItemDefinition_Index As String = "" '10-03-54

    Public Property ItemDefinition_Index() As String
        Get
            Return _ItemDefinition_Index
        End Get
        Set(ByVal value As String)
            _ItemDefinition_Index = value
        End Set
    End Property
 
    Private Sub frmMainItemDefinitionT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            '<<<<< For ภาษา
            ''**** อย่าลืมไปเรียกใช้งานทุกครั้ง
            ''*** สำหรับ Set ฟอร์มภาษา
            Dim _Language As New W_Language(W_Language.enmLanguage.Thai)
            ' Translates the form's own captions first, then the grid's column headers.
            _Language.SwitchLanguage(Me)
            _Language.SW_Language_Column(Me, grdItemDefinition)
            '' กรณี ต้องการ ปรับภาษา ที่ Gridview


            ''*** ย้ายกลับมาเรียกการใช้งานนี้ด้วย
            _Language.SW_Language_Column(Me, grdItemDefinition)
            '>>>>> For ภาษา
            grdItemDefinition.AutoGenerateColumns = False
            ' Sets the default search mode to the first entry, an exact ItemDefinition_ID match.
            cboSearchWeight.SelectedIndex = 0
            ' The first fill comes from ms_ItemDefinition, not from the SQL text in
            ' getSearchItemDefinition.
            ShowgrdItemDefinition()
            grdItemDefinition.Text = Me.Text
        Catch ex As Exception
            ' Any load failure, including one rethrown by ShowgrdItemDefinition, is shown as a
            ' message and the form still opens.
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
    Public Sub ShowgrdItemDefinition()
        Dim oItemDefinition As ms_ItemDefinition
        oItemDefinition = New ms_ItemDefinition(ms_ItemDefinition.enuOperation_Type.SearchData_Click)
        Try
            oItemDefinition.SearchData_Click()
            grdItemDefinition.DataSource = oItemDefinition.DataTable

        Catch ex As Exception
            ' Passes the error up to the caller, which shows it.
            Throw ex
        Finally
            oItemDefinition = Nothing
        End Try
    End Sub


    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        '' *********************************************************** 02-03-54
        Dim frmItemDefinition As New frmItemDefinition
        frmItemDefinition.SaveType = 0
        ' ShowDialog blocks, so the reload on the next line runs only after the dialog closes,
        ' whether it saved or was cancelled.
        frmItemDefinition.ShowDialog()
        getSearchItemDefinition()

    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        '' *********************************************************** 02-03-54
        If grdItemDefinition.Rows.Count <> 0 Then
            Dim frmItemDefinition As New frmItemDefinition
            ' The dialog gets SaveType 1 plus the key of the grid's current row, while the add
            ' path sets SaveType 0 and passes no key.
            frmItemDefinition.SaveType = 1
            frmItemDefinition.ItemDefinition_Index = grdItemDefinition.Rows(grdItemDefinition.CurrentRow.Index).Cells("Col_ItemDefinition_Index").Value.ToString()
            frmItemDefinition.ShowDialog()
            getSearchItemDefinition()
        Else
            ' Shown instead of opening the dialog when the grid has no rows.
            W_Language.W_MSG_Information_ByIndex(77)
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        '' *********************************************************** 02-03-54
        Try
            ' With no rows there is nothing to delete, so the handler returns without asking.
            If grdItemDefinition.Rows.Count = 0 Then Exit Sub

            Dim ItemDefinition_Index As String = ""
            ' Only a Yes answer deletes; any other answer leaves the data and the grid unchanged.
            If W_Language.W_MSG_Confirm_ByIndex(5) = Windows.Forms.DialogResult.Yes Then

                Dim oItemDefinition As New ms_ItemDefinition(ms_ItemDefinition.enuOperation_Type.Delete_click)
                ItemDefinition_Index = grdItemDefinition.Rows(grdItemDefinition.CurrentRow.Index).Cells("Col_ItemDefinition_Index").Value.ToString()
                oItemDefinition.Delete_Master(ItemDefinition_Index)
                getSearchItemDefinition()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try


    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        '' *********************************************************** 02-03-54
        Me.Close()

    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        '' *********************************************************** 02-03-54


        getSearchItemDefinition()

    End Sub
    Public Sub getSearchItemDefinition()
        '' *********************************************************** 02-03-54
        Dim MySQlComand As SQLCommands
        Dim MyStr As String = ""
        Dim MyWhere As String = ""

        MyStr = "SELECT     *, dbo.ms_Process.Process_Name AS Process_Name "
        MyStr &= " FROM         dbo.ms_ItemDefinition LEFT OUTER JOIN "
        MyStr &= " dbo.ms_Process ON dbo.ms_ItemDefinition.Process_id = dbo.ms_Process.Process_Id "
        ' Always leaves out the row whose index is '0' and any row with status -1, before any user
        ' filter is added.
        MyStr &= " WHERE     (dbo.ms_ItemDefinition.ItemDefinition_Index NOT IN ('0')) AND (dbo.ms_ItemDefinition.status_id NOT IN (- 1))"
        ' A blank or all-space key adds no filter, so every remaining row is listed.
        If txtSearchKey.Text.Trim <> "" Then
            ' Mode 0 matches the ID exactly, and modes 1 to 3 match a prefix. For example, key AB
            ' in mode 1 becomes like 'AB%'. Single quotes are doubled, so O'Neil is sent as
            ' O''Neil.
            Select Case cboSearchWeight.SelectedIndex
                Case 0
                    MyWhere &= " and ItemDefinition_ID ='" & txtSearchKey.Text.Replace("'", "''").Trim & "' "
                Case 1
                    MyWhere &= " and ItemDefinition_Name like '" & txtSearchKey.Text.Replace("'", "''").Trim & "%' "
                Case 2
                    MyWhere &= " and ItemDefinition_Name_th like '" & txtSearchKey.Text.Replace("'", "''").Trim & "%' "
                Case 3
                    ' Filters on the joined process name. Rows with no matching process have a
                    ' null name and never match.
                    MyWhere &= " and ms_Process.Process_name like '" & txtSearchKey.Text.Replace("'", "''").Trim & "%' "

            End Select

        End If

        MyStr &= MyWhere

        MySQlComand = New SQLCommands
        MySQlComand.SQLComand(MyStr)
        ' Replaces the whole grid source, so the previous selection is lost.
        grdItemDefinition.DataSource = MySQlComand.DataTable

    End Sub

    Private Sub txtSearchKey_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearchKey.KeyDown
        '' *********************************************************** 02-03-54
        If e.KeyCode = Keys.Enter Then

            ' Pressing Enter in the search box runs the same search as the Search button.
            getSearchItemDefinition()
        End If
    End Sub


    ''' <summary>
    ''' The update handler ignores its arguments and acts on the grid's current row.
    ''' </summary>
    Private Sub grdItemDefinition_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdItemDefinition.CellDoubleClick
        '' *********************************************************** 02-03-54
        btnUpdate_Click(sender, e)
    End Sub
End Class
