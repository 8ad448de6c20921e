''' <summary>
''' Shows the zone-system configuration rows in grdCondition, lets the user reorder them, and saves
''' the order. Loading fills the grid from config_ZoneSystem. The up and down buttons go through
''' swapRows, which buffers the selected row's cell values and exchanges them with a neighbour; the
''' top and bottom modes route to reshuffleRows instead. Rows move by rewriting cell values rather
''' than moving row objects. Saving turns each row's grid position into its stored sequence.
''' </summary>
Public Class frmZoneSystemConfig

    ''' <summary>
    ''' In swapRows, up and down select the neighbour swap, while top and bottom select
    ''' reshuffleRows.
    ''' </summary>
    Public Enum mode
        top
        up
        down
        bottom
    End Enum
    Private Sub frmZoneSystemConfig_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim vLang As New WMS_STD_Formula.W_Language
        Call vLang.SwitchLanguage(Me)
        Call vLang.SW_Language_Column(Me, grdCondition)
        ' Switched off before DataSource is assigned so only the columns defined on the grid
        ' appear.
        grdCondition.AutoGenerateColumns = False
        Try
            Dim zs As New WMS_STD_Master_Datalayer.config_ZoneSystem
            zs.GetAllConfigZoneSystem()
            grdCondition.DataSource = zs.DataTable
        Catch ex As Exception
            WMS_STD_Formula.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUp.Click
        Try
            swapRows(mode.up)
        Catch ex As Exception
            WMS_STD_Formula.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub btnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click
        Try
            swapRows(mode.down)
        Catch ex As Exception
            WMS_STD_Formula.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub swapRows(ByVal range As mode)
        Try
            Dim i As Integer
            ' If no row is selected this stays -1, and the indexing below throws; the calling
            ' button handler shows that as an error message.
            Dim iSelectedRow As Integer = -1
            For i = 0 To grdCondition.Rows.Count - 1 Step 1
                If grdCondition.Rows(i).Selected = True Then
                    iSelectedRow = i
                    Exit For
                End If
            Next

            ' Holds five entries (indexes 0 to 4), so the copy loop relies on the grid having at
            ' most five columns.
            Dim sTmp(4) As String
            Dim r As Integer
            For r = 0 To grdCondition.Columns.Count - 1 Step 1
                sTmp(r) = CStr(grdCondition.Rows(iSelectedRow).Cells(r).Value.ToString)
            Next r

            Dim iNewRow As Integer
            If range = mode.down Then
                iNewRow = iSelectedRow + 1
            ElseIf range = mode.up Then
                iNewRow = iSelectedRow - 1
            End If

            ' The bounds check runs on the first column, so an impossible move exits before any
            ' cell changes. For example, moving row 0 up gives iNewRow = -1 and returns with the
            ' grid untouched.
            If range = mode.up Or range = mode.down Then

                Dim c As Integer
                For c = 0 To grdCondition.Columns.Count - 1 Step 1
                    If (range = mode.up) Then
                        If (iNewRow <= -1) Then
                            Exit Sub
                        Else
                            ' Here iNewRow + 1 is the original row, and deselecting it leaves only
                            ' the moved row selected after toSelect.
                            grdCondition.Rows(iNewRow + 1).Selected = False
                        End If
                    ElseIf (range = mode.down) Then
                        If (iNewRow >= grdCondition.Rows.Count) Then
                            Exit Sub
                        Else
                            grdCondition.Rows(iNewRow - 1).Selected = False
                        End If
                    End If
                    ' Cell-by-cell swap: the neighbour's value moves into the selected row, then
                    ' the buffered text fills the neighbour.
                    grdCondition.Rows(iSelectedRow).Cells(c).Value = grdCondition.Rows(iNewRow).Cells(c).Value
                    grdCondition.Rows(iNewRow).Cells(c).Value = CStr(sTmp(c))

                Next c
                toSelect(iNewRow)

            ElseIf range = mode.top Or range = mode.bottom Then
                reshuffleRows(sTmp, iSelectedRow, range)
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub toSelect(ByVal iNewRow As Integer)
        Try
            grdCondition.Rows(iNewRow).Selected = True
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Shifts the block between the selected row and the target end by one row, then writes the
    ''' buffered row at that end. Moving C to the top in A,B,C,D copies row 1 to 2 and row 0 to 1
    ''' (A,A,B,D), then writes C to row 0, giving C,A,B,D. Moving B to the bottom gives A,C,D,D and
    ''' then A,C,D,B. A row already at the target end is left unchanged.
    ''' </summary>
    Private Sub reshuffleRows(ByVal sTmp() As String, ByVal iSelectedRow As Integer, ByVal Range As mode)
        Try
            Dim row As Integer
            Dim c As Integer
            If Range = mode.top Then
                row = 0
                If iSelectedRow > row Then
                    For I As Integer = iSelectedRow To 1 Step -1
                        For c = 0 To grdCondition.Columns.Count - 1 Step 1
                            grdCondition.Rows(I).Cells(c).Value = grdCondition.Rows(I - 1).Cells(c).Value
                        Next
                    Next
                    For c = 0 To grdCondition.Columns.Count - 1 Step 1
                        grdCondition.Rows(row).Cells(c).Value = sTmp(c).ToString
                    Next
                    toSelect(row)
                End If
            Else
                row = grdCondition.Rows.Count - 1
                If iSelectedRow < row Then
                    For I As Integer = iSelectedRow To row - 1
                        For c = 0 To grdCondition.Columns.Count - 1 Step 1
                            grdCondition.Rows(I).Cells(c).Value = grdCondition.Rows(I + 1).Cells(c).Value
                        Next
                    Next
                    For c = 0 To grdCondition.Columns.Count - 1 Step 1
                        grdCondition.Rows(row).Cells(c).Value = sTmp(c).ToString
                    Next
                    toSelect(row)
                End If
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            Dim zs As New WMS_STD_Master_Datalayer.config_ZoneSystem
            Dim i As Integer
            For i = 0 To grdCondition.Rows.Count - 1 Step 1
                With zs
                    ' Cells are read by column name, so these names must match the grid's column
                    ' names.
                    .ZoneSystem_Index = grdCondition.Rows(i).Cells("col_ZoneSystem_Index").Value.ToString
                    .Status = grdCondition.Rows(i).Cells("col_Select").Value
                    ' Seq is 1-based and follows the current grid order, so whatever order the
                    ' moves produced is what gets stored.
                    .Seq = i + 1
                    .update_by = WMS_STD_Formula.W_Module.WV_UserName
                    .update_date = Now
                    ' One zs object is reused and updated once per row. An exception partway
                    ' through ends the loop after the earlier rows are already updated, and the
                    ' success message is not shown.
                    .Update()
                End With
            Next
            WMS_STD_Formula.W_Language.W_MSG_Information_ByIndex(CStr(1))
        Catch ex As Exception
            WMS_STD_Formula.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
