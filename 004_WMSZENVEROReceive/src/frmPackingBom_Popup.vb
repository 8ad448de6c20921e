' Shows packing records from VIEW_Packing_Popup in a grid so the user can pick one, as a popup
' dialog. The caller sets Customer_Index and USE_PACKING_NEW_PRODUCTION before showing the form,
' because the Load handler reads both to build the first query. Load_PackingBomItem builds the
' query, and both Load and btnSearch_Click call it: Load passes an empty condition, and the search
' passes a column filter. Selecting or double-clicking a row copies its index and number into
' _Packing_Index and _Packing_ID and closes the form. The caller reads them back through the
' properties.
Imports WMS_SM_Formula
Imports WMS_SM_Formula.W_Language
Imports WMS_SM_Formula.SQLCommands

Public Class frmPackingBom_Popup
    ''' <summary>
    ''' Holds the chosen packing's index and number, which are written only when a row is picked. If
    ''' the user cancels, they keep their earlier value.
    ''' </summary>
    Private _Packing_Index As String = ""
    Private _Packing_ID As String = ""
    ''' <summary>
    ''' When this is set and not empty, every query is limited to this customer.
    ''' </summary>
    Private _Customer_Index As String
    ''' <summary>
    ''' Chooses which status filter Load_PackingBomItem applies.
    ''' </summary>
    Private _USE_PACKING_NEW_PRODUCTION As Boolean = False

    Public Property Packing_Index As String
        Get
            Return _Packing_Index
        End Get
        Set(value As String)
            _Packing_Index = value
        End Set
    End Property
    Public Property Packing_ID As String
        Get
            Return _Packing_ID
        End Get
        Set(value As String)
            _Packing_ID = value
        End Set
    End Property
    Public Property Customer_Index As String
        Get
            Return _Customer_Index
        End Get
        Set(value As String)
            _Customer_Index = value
        End Set
    End Property

    Public Property USE_PACKING_NEW_PRODUCTION As Boolean
        Get
            Return _USE_PACKING_NEW_PRODUCTION
        End Get
        Set(value As Boolean)
            _USE_PACKING_NEW_PRODUCTION = value
        End Set
    End Property

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        Me.Close()
    End Sub

    Private Sub frmPackingBom_Popup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Column headers are switched as well as the form's controls, so the grid's captions
        ' follow the Thai setting.
        Dim mdlLanguage As New W_Language(W_Language.enmLanguage.Thai)
        mdlLanguage.SwitchLanguage(Me)
        mdlLanguage.SW_Language_Column(Me, grdPackingBom_Item)

        Try
            ' An empty condition loads the base filter only, plus the customer filter if one is
            ' set.
            Call Load_PackingBomItem("")
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' strWhereCondition must be empty or start with " and"/" AND", because it is appended straight
    ''' after a WHERE clause. Errors are rethrown for the caller to report.
    ''' </summary>
    Private Function Load_PackingBomItem(strWhereCondition As String) As Integer

        Dim strSQL As String
        Dim objDB As SQLCommands
        Dim i As Integer
        Dim Sql_Condition As String
        Try


            objDB = New SQLCommands
            i = 0

            Sql_Condition = ""
            If Not _Customer_Index = "" Then
                ' Quotes are doubled so the value stays inside the SQL literal. For example, C'1
                ' becomes " AND Customer_Index='C''1'".
                strWhereCondition = strWhereCondition & " AND Customer_Index='" & Replace(_Customer_Index, "'", "''") & "'"
            End If

            strSQL = ""

            strSQL = strSQL & " select *  "
            strSQL = strSQL & " FROM   VIEW_Packing_Popup "

            ' The default mode lists only packings with a positive balance and status 4 or 5. The
            ' other mode allows status 3 too and drops the balance test.
            If _USE_PACKING_NEW_PRODUCTION = False Then
                Sql_Condition = Sql_Condition & " Where (Qty_Bal > 0) AND status  in (5,4) " & strWhereCondition
            Else
                If _USE_PACKING_NEW_PRODUCTION = True Then
                    Sql_Condition = Sql_Condition & " WHERE VIEW_Packing_Popup.status  in (3,4,5) "
                    ' A packing is left out once an order item with Plan_Process 7 refers to it
                    ' through DocumentPlan_Index, unless that order's status is -1.
                    Sql_Condition = Sql_Condition & " and  VIEW_Packing_Popup.Packing_Index not in (  SELECT  tb_OrderItem.DocumentPlan_Index"
                    Sql_Condition = Sql_Condition & "                                           FROM    tb_OrderItem INNER JOIN"
                    Sql_Condition = Sql_Condition & "                                                   tb_Order ON tb_OrderItem.Order_Index = tb_Order.Order_Index"
                    Sql_Condition = Sql_Condition & "                                           WHERE   tb_OrderItem.Plan_Process = 7 and tb_Order.Status not in (-1) ) "
                    Sql_Condition = Sql_Condition & strWhereCondition
                End If

            End If

            strSQL = strSQL & Sql_Condition

            objDB.SQLComand(strSQL)

            With grdPackingBom_Item
                ' The grid is cleared first so that row i lines up with DataTable row i.
                .Rows.Clear()
                For i = 0 To objDB.DataTable.Rows.Count - 1
                    .Rows.Add()
                    With .Rows.Item(i)
                        .Cells("col_PackingBom_Index").Value = objDB.DataTable.Rows(i).Item("Packing_Index")
                        .Cells("col_PackingBom_ID").Value = objDB.DataTable.Rows(i).Item("Packing_No")
                        .Cells("col_PackingBom_Item").Value = objDB.DataTable.Rows(i).Item("sku_Id")
                        .Cells("col_Qty").Value = objDB.DataTable.Rows(i).Item("Qty_Product")
                        .Cells("col_Weight").Value = objDB.DataTable.Rows(i).Item("Weight")
                        .Cells("col_Volume").Value = objDB.DataTable.Rows(i).Item("Volume")
                        .Cells("col_Name_Th").Value = objDB.DataTable.Rows(i).Item("Name_th")
                        .Cells("col_Name_eng").Value = objDB.DataTable.Rows(i).Item("Name_eng")
                        .Cells("col_PackingBom_ItemPkg").Value = objDB.DataTable.Rows(i).Item("Package")
                        ' Val on the text form turns a DBNull balance, whose text is empty, into 0
                        ' rather than raising an error.
                        .Cells("col_QtyRemain").Value = Val(objDB.DataTable.Rows(i).Item("Qty_Bal").ToString)
                        .Cells("col_Qty_Receive").Value = Val(objDB.DataTable.Rows(i).Item("Qty_Receive").ToString)
                    End With
                Next
            End With


        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Sub btn_select_Click(sender As Object, e As EventArgs) Handles btn_select.Click
        Try

            ' On an empty grid the dialog still closes, and the returned values stay unchanged.
            If grdPackingBom_Item.Rows.Count > 0 Then
                ' Closing ends the dialog (Mono's does not end on hiding); the caller still
                ' reads the chosen values.
                _Packing_Index = grdPackingBom_Item.Rows(grdPackingBom_Item.CurrentRow.Index).Cells("col_PackingBom_Index").Value.ToString

                _Packing_ID = grdPackingBom_Item.Rows(grdPackingBom_Item.CurrentRow.Index).Cells("col_PackingBom_ID").Value.ToString
            End If
            Me.Close()


        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub grdPackingBom_Item_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdPackingBom_Item.CellDoubleClick

        Try
            ' A double-click on the column header has RowIndex -1 and is ignored, so it does not
            ' close the dialog.
            If e.RowIndex <= -1 Then
                Exit Sub
            End If

            If grdPackingBom_Item.Rows.Count > 0 Then
                _Packing_Index = grdPackingBom_Item.Rows(grdPackingBom_Item.CurrentRow.Index).Cells("col_PackingBom_Index").Value.ToString

                _Packing_ID = grdPackingBom_Item.Rows(grdPackingBom_Item.CurrentRow.Index).Cells("col_PackingBom_ID").Value.ToString
            End If
            Me.Close()


        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click

        Dim Sql_Condition As String
        Try
            Sql_Condition = " "
            ' If no search field is chosen, the condition stays a single space and the list
            ' reloads unfiltered, apart from the customer filter.
            Select Case cboCondition.SelectedIndex
                Case 0
                    ' The text is matched anywhere in the field, so "12" finds both PK120 and A12.
                    Sql_Condition = Sql_Condition & " and Packing_No like '%" & Replace(txtCondition.Text, "'", "''") & "%'"
                Case 1
                    Sql_Condition = Sql_Condition & " and Sku_Id like '%" & Replace(txtCondition.Text, "'", "''") & "%'"
                Case 2
                    Sql_Condition = Sql_Condition & " and Name_th like '%" & Replace(txtCondition.Text, "'", "''") & "%'"
                Case 3
                    Sql_Condition = Sql_Condition & " and Name_eng like '%" & Replace(txtCondition.Text, "'", "''") & "%'"
                Case 4
                    ' Val reads the leading number, so "1.5kg" gives 1.5. The invariant culture
                    ' keeps "." as the decimal point in the SQL.
                    Sql_Condition = Sql_Condition & " and Qty_Product = " & Val(txtCondition.Text).ToString(Globalization.CultureInfo.InvariantCulture) & ""
                Case 5
                    Sql_Condition = Sql_Condition & " and Package like '%" & Replace(txtCondition.Text, "'", "''") & "%'"

            End Select
            Call Load_PackingBomItem(Sql_Condition)

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try

    End Sub
End Class
