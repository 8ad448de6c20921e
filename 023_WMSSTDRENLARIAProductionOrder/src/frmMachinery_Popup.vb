' Lets the user pick machines belonging to one production line from a searchable, checkable grid.
' The caller sets ProductionLine_Index and can pass an earlier selection in DataTableMachinery
' before showing the form. On load the grid is filled from the machinery data layer, and rows
' matching the passed selection are re-ticked. Search re-runs the same query with an optional
' description filter. Select hands the grid's bound table back through DataTableMachinery and
' closes, while Cancel closes without reassigning it.
Imports WMS_STD_Master
Imports WMS_STD_Formula.W_Module

Public Class frmMachinery_Popup

    Dim _DataTableMachinery As New DataTable
    Dim _ProductionLine_Index As String
    Dim _Machinery_Index As String = ""

    Public Property DataTableMachinery() As DataTable
        Get
            Return _DataTableMachinery
        End Get
        Set(ByVal value As DataTable)
            _DataTableMachinery = value
        End Set
    End Property
    Public Property ProductionLine_Index() As String
        Get
            Return _ProductionLine_Index
        End Get
        Set(ByVal value As String)
            _ProductionLine_Index = value
        End Set
    End Property
    Public Property Machinery_Index() As String
        Get
            Return _Machinery_Index
        End Get
        Set(ByVal value As String)
            _Machinery_Index = value
        End Set
    End Property

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Me.Close()
    End Sub
   
    Private Sub frmCarrie_Popup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim mLang As New W_Language(WMS_STD_Formula.W_Module.enmLanguage.Thai)
            ' The grid must be filled before MergeData runs, because MergeData can only tick rows
            ' that already exist in the grid.
            getMachinery(_ProductionLine_Index)
            cboCondition.SelectedIndex = 0
            MergeData()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub MergeData()
        Dim Row As DataRow
        Try
            If Not _DataTableMachinery Is Nothing Then
                If _DataTableMachinery.Rows.Count > 0 Then


                    For Each Row In _DataTableMachinery.Rows

                        ' The chkSelect text is converted implicitly to Boolean, so "True" or
                        ' "False" work; any other text throws and is reported by the Catch below.
                        If Row("chkSelect").ToString Then

                            With grdMachinery
                                ' Every selected row is compared against every grid row, so 3
                                ' selected machines and 50 grid rows give 150 comparisons.
                                For i As Integer = 0 To .Rows.Count - 1
                                    If Row("Machinery_Index").ToString = .Rows(i).Cells("col_Index").Value.ToString Then

                                        .Rows(i).Cells("chkSelect").Value = True
                                    End If
                                Next
                            End With
                        End If
                    Next


                End If
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
    
    Private Sub getMachinery(ByVal pProductionLine_Index As String)

        Dim mDL_Machinery As New WMS_STD_RENLARIA_ProductionOrder_Datalayer.ms_Machinery(WMS_STD_RENLARIA_ProductionOrder_Datalayer.ms_Machinery.enuOperation_Type.Search)
        Dim dt As New DataTable
        Dim strCon As String = ""

        Try
            ' Doubling single quotes keeps a value such as O'Neil inside the SQL literal as
            ' O''Neil. Each fragment starts with AND so fragments can be chained.
            strCon &= " AND ProductionLine_Index = '" & Replace(pProductionLine_Index, "'", "''") & "' "

            If Not Trim(txtCondition.Text) = "" Then
                ' Only index 0 adds a filter, a Description substring match; any other selection
                ' searches by production line alone.
                Select Case cboCondition.SelectedIndex
                    Case 0
                        strCon &= " AND Description Like '%" & Replace(txtCondition.Text, "'", "''") & "%'"
                End Select
            End If

            mDL_Machinery.getPopup_Search(strCon)

            grdMachinery.DataSource = mDL_Machinery.DataTable

        Catch ex As Exception
            ' The exception is passed up so that the load and search handlers can show its
            ' message.
            Throw ex
        Finally
            mDL_Machinery = Nothing
            dt = Nothing
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            getMachinery(_ProductionLine_Index)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    Private Sub txtCondition_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCondition.KeyDown
        Try

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    Private Sub ChkAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkAll.CheckedChanged
        Try
            ' With an empty grid there is nothing to tick or untick.
            If Me.grdMachinery.Rows.Count = 0 Then
                Exit Sub
            End If

            For i As Integer = 0 To Me.grdMachinery.Rows.Count - 1
                If Me.ChkAll.Checked Then
                    Me.grdMachinery.Rows(i).Cells("chkSelect").Value = True
                Else
                    Me.grdMachinery.Rows(i).Cells("chkSelect").Value = False
                End If
            Next

            Exit Sub
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub btn_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_select.Click
        Try
            ' The previously passed table is replaced by whatever the grid is currently bound to,
            ' so the caller reads the tick state from the search result.
            _DataTableMachinery = Me.grdMachinery.DataSource

            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
