' Lets a user place report filter controls on a design panel, edit their captions, and bind them
' to stored-procedure and report parameters. A toolbar click creates the control, adds it to
' pnlLayout, wires it into the PickBox, and passes it to Control_Click. Control_Click stores the
' control in tmpObject and fills the property boxes and three grids. btnSetProperty then writes
' edited text back through setProperty_Control. Each kind of binding is kept in a list and a
' dictionary, and grid row i matches list item i, so deletes by row index remove the matching
' entry. Menu commands align, resize, delete or clear controls, using the first selected control
' as the reference.
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_FORMULA
Imports WMS_Report_Site
Imports WMS_Report_Site.DesignReport
Imports Excel = Microsoft.Office.Interop.Excel

Public Class frmDesign_Report
#Region "Declare"
    ''' <summary>
    ''' Holds the Tag of the control last loaded by Control_Click as text, or an empty string when
    ''' that Tag is Nothing. The same value is shown in txtLayoutindex.
    ''' </summary>
    Private _Layout_Index As String = ""
    ''' <summary>
    ''' The align, size and delete commands all read this object's SelectedControls and treat item 0
    ''' as the reference control.
    ''' </summary>
    Private _PickBox As New PickBox()
    ''' <summary>
    ''' The control whose properties are shown in the panel, set by Control_Click and written back
    ''' by setProperty_Control. It starts as a plain Object, so Set Property before any selection
    ''' matches no Case and fails on the late-bound Name, which shows the select-control message.
    ''' </summary>
    Private tmpObject = New Object()
    Private oCollReport_Control As New List(Of config_ReportUserControl)
    ''' <summary>
    ''' Stored-procedure bindings in the order they were added. Add, delete and Control_Click keep
    ''' row i of grdStorePara matching item i here, and the delete handler relies on that.
    ''' </summary>
    Private oCollStore_Parameter As New List(Of Store_Proc_Parameter)
    ''' <summary>
    ''' Report bindings in the order they were added, kept row-for-row with grdReportPara in the
    ''' same way as the stored-procedure list.
    ''' </summary>
    Private oCollReport_Parameter As New List(Of config_ReportUserControl_Parameter_Control)
    ''' <summary>
    ''' Holds the same entries as oCollStore_Parameter, keyed by userControl_Name, Control_Name and
    ''' Parameter joined with no separator. It is used to reject duplicates, to look entries up
    ''' while refilling the grid, and to remove them.
    ''' </summary>
    Private oDicStore_Parameter As New Dictionary(Of String, Store_Proc_Parameter)
    ''' <summary>
    ''' Holds the same entries as oCollReport_Parameter, keyed by userControl_Name, Control_Name and
    ''' Report_Parameter_Name joined with no separator.
    ''' </summary>
    Private oDicReport_Parameter As New Dictionary(Of String, config_ReportUserControl_Parameter_Control)
#End Region

#Region "Control"
    ''' <summary>
    ''' Picks the control type from the clicked toolbar item's name, compared in upper case, then
    ''' places a new instance in the middle of pnlLayout and loads it into the property panel.
    ''' </summary>
    Private Sub tsbmenuBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tucDateToDate.Click, tucCustomer_Popup.Click, tucItemStatus.Click, tucSort.Click, tucDocumentType.Click
        Try
            Dim oControl As System.Windows.Forms.Control
            Select Case sender.Name.ToString.ToUpper
                Case "TUCDATETODATE"
                    Dim tmp As New ucDateStart_End
                    oControl = New ucDateStart_End
                    tmp = oControl

                Case "TUCCUSTOMER_POPUP"
                    Dim tmp As New ucCustomer
                    oControl = New ucCustomer
                    tmp = oControl
                Case "TUCITEMSTATUS"
                    Dim tmp As New ucItemStatus
                    oControl = New ucItemStatus
                    tmp = oControl
                Case "TUCSORT"
                    Dim tmp As New ucSort
                    oControl = New ucSort
                    tmp = oControl
                Case "TUCDOCUMENTTYPE"
                    Dim tmp As New ucDocumentType
                    oControl = New ucDocumentType
                    tmp = oControl
                Case Else
                    oControl = New TextBox
                    DirectCast(oControl, TextBox).Multiline = True
                    oControl.Text = "NEW STRING "
            End Select
            ' The number is one more than the count of panel controls whose full type name
            ' matches. With two ucSort already placed, a new one gets 3 appended to whatever Name
            ' it already has.
            Dim oNumber1 As Integer = 1
            For Each oCtrl As Control In pnlLayout.Controls
                If oCtrl.GetType().ToString = oControl.GetType().ToString Then
                    oNumber1 += 1
                End If

            Next
            oControl.Name = oControl.Name + oNumber1.ToString
            ' The / division gives Doubles, which Integer conversion rounds to even. A panel width
            ' of 801 gives 400.5, which becomes X = 400.
            oControl.Location = New Point(Me.pnlLayout.Size.Width / 2, Me.pnlLayout.Size.Height / 2)
            pnlLayout.Controls.Add(oControl)
            ' Registers the new control with the PickBox and selects it there before its
            ' properties are loaded.
            _PickBox.WireControl(oControl)
            _PickBox.SelectControl(oControl, e)
            ' Later clicks on the placed control also go through Control_Click, which reloads the
            ' property panel for it.
            AddHandler oControl.Click, AddressOf Me.Control_Click
            oControl.BringToFront()
            ' The new control is passed as sender, so Control_Click loads it into the property
            ' panel and stores it in tmpObject.
            Me.Control_Click(oControl, e)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the clicked control into the property panel. It stores the control in tmpObject,
    ''' copies its Tag, Name and captions into the text boxes, then rebuilds the parameter grids and
    ''' the control-detail grid. Matching uses the upper-case full type name including the
    ''' namespace, so these strings must change if the namespace or class names change.
    ''' </summary>
    Private Sub Control_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            If _PickBox.SelectedControls.Count > -1 Then
                tmpObject = sender
                Dim oControl = New Object()

                ' Set for every recognised type. The grids are refreshed only when it is set, so
                ' clicking an unrecognised type leaves them as they were.
                Dim oFlag_Problem_Sort As Boolean = False
                ' Cleared first, because only the ucSort branch puts a value back into this box.
                txtStoreProc_Parameter_Name1.Text = ""
                Select Case sender.GetType().ToString.ToUpper
                    Case "WMS_STD_REPORT_DESIGN.UCDATESTART_END", "WMS_STD_REPORT_DESIGN.UCCUSTOMER", "WMS_STD_REPORT_DESIGN.UCITEMSTATUS", _
                        "WMS_STD_REPORT_DESIGN.UCDOCUMENTTYPE"
                        oFlag_Problem_Sort = True
                        ' Tag, Name and the labels below are reached by late binding on the Object
                        ' sender.
                        If sender.tag IsNot Nothing Then
                            _Layout_Index = sender.tag.ToString
                        Else
                            _Layout_Index = ""
                        End If
                        txtLayoutindex.Text = _Layout_Index
                        txtName.Text = sender.Name.ToString
                        ' Only ucSort uses the second to fourth caption boxes, so they are blanked
                        ' for the other types.
                        txtText2.Text = ""
                        txtText3.Text = ""
                        txtText4.Text = ""
                        Select Case sender.GetType().ToString.ToUpper
                            Case "WMS_STD_REPORT_DESIGN.UCDATESTART_END"
                                ' Each type keeps its caption in a different label, and that
                                ' label's text goes to txtText1.
                                oControl = DirectCast(sender, ucDateStart_End)
                                txtText1.Text = oControl.lblFromDate.Text
                            Case "WMS_STD_REPORT_DESIGN.UCCUSTOMER"
                                oControl = DirectCast(sender, ucCustomer)
                                txtText1.Text = oControl.lblCustomer.Text
                            Case "WMS_STD_REPORT_DESIGN.UCITEMSTATUS"
                                oControl = DirectCast(sender, ucItemStatus)
                                txtText1.Text = oControl.lblStatusItem.Text
                            Case "WMS_STD_REPORT_DESIGN.UCDOCUMENTTYPE"
                                oControl = DirectCast(sender, ucDocumentType)
                                txtText1.Text = oControl.lblDocumentType.Text
                        End Select

                    Case "WMS_STD_REPORT_DESIGN.UCSORT"
                        oFlag_Problem_Sort = True
                        If sender.tag IsNot Nothing Then
                            _Layout_Index = sender.tag.ToString
                        Else
                            _Layout_Index = ""
                        End If
                        txtLayoutindex.Text = _Layout_Index
                        txtName.Text = sender.Name.ToString
                        ' Read by late binding. ucSort is the only type whose stored-procedure
                        ' parameter name is shown.
                        txtStoreProc_Parameter_Name1.Text = sender.StoreProc_Parameter_Name
                        Select Case sender.GetType().ToString.ToUpper
                            Case "WMS_STD_REPORT_DESIGN.UCSORT"
                                oControl = DirectCast(sender, ucSort)
                                ' The group box, label and check box captions fill txtText1 to
                                ' txtText3, and setProperty_Control writes them back in the same
                                ' order.
                                txtText1.Text = oControl.gbSortBy.Text
                                txtText2.Text = oControl.lblSortBy.Text
                                txtText3.Text = oControl.chkSortOrder.Text
                                txtText4.Text = ""
                                ' Items are joined with commas, matching the split on commas in
                                ' setProperty_Control. Items A and B show as A,B.
                                If oControl.cbSortBy.Items.Count > 0 Then
                                    Dim nCount As Integer = 0
                                    For nCount = 0 To oControl.cbSortBy.Items.Count - 1
                                        Me.txtText4.Text &= If(nCount > 0, ",", "") & oControl.cbSortBy.Items(nCount)
                                    Next
                                End If
                        End Select

                End Select
                ' The binding input boxes are emptied on each selection, so a new binding starts
                ' blank.
                txtControlS1.Text = ""
                txtReport_Parameter_Name1.Text = ""
                txtControlP1.Text = ""
                If oFlag_Problem_Sort Then
                    'StorePar                    ame 
                    grdStorePara.Rows.Clear()
                    Dim oKey_Str As String = ""
                    ' Lists every binding in list order, not only those of the selected control.
                    ' Each list item has a dictionary entry under the same key, so grid row i ends
                    ' up matching list item i.
                    For i As Integer = 0 To oCollStore_Parameter.Count - 1
                        Dim oColl As New Store_Proc_Parameter
                        oColl = oCollStore_Parameter(i)
                        oKey_Str = oColl.userControl_Name + oColl.Control_Name + oColl.Parameter
                        If oDicStore_Parameter.ContainsKey(oKey_Str) Then
                            Dim oDic As New Store_Proc_Parameter
                            oDic = oDicStore_Parameter(oKey_Str)
                            addDataGrid_StorePara(oDic.Parameter, oDic.Control_Name)
                        End If
                    Next

                    'Report Par
                    grdReportPara.Rows.Clear()
                    oKey_Str = ""
                    ' Report bindings are rebuilt the same way. Each row shows the entry's
                    ' Report_Parameter_Name and Control_Name.
                    For j As Integer = 0 To oCollReport_Parameter.Count - 1
                        Dim oColl As New config_ReportUserControl_Parameter_Control
                        oColl = oCollReport_Parameter(j)
                        oKey_Str = oColl.userControl_Name + oColl.Control_Name + oColl.Report_Parameter_Name
                        If oDicReport_Parameter.ContainsKey(oKey_Str) Then
                            Dim oDic As New config_ReportUserControl_Parameter_Control
                            oDic = oDicReport_Parameter(oKey_Str)
                            addDataGrid_ReportPara(oDic.Report_Parameter_Name, oDic.Control_Name)
                        End If
                    Next
                    'Control Detail
                    grdControlDetail.Rows.Clear()


                    ' Only the direct children are walked here. CreateRowsSubControl goes deeper.
                    For Each poControl As Control In oControl.Controls
                        CreateRowsSubControl(poControl)
                    Next poControl
                End If
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Adds a Text and Name row to grdControlDetail for each control below poControl, with
    ''' descendants listed before their container. poControl itself gets a row only when it has no
    ''' children. For example, a group box G holding L and C yields rows L and C, and no row for G.
    ''' </summary>
    Private Sub CreateRowsSubControl(ByVal poControl As System.Windows.Forms.Control)
        Try


            If poControl.Controls.Count = 0 Then
                grdControlDetail.Rows.Add()

                grdControlDetail.Rows(grdControlDetail.RowCount - 1).Cells("col_Text").Value = poControl.Text
                grdControlDetail.Rows(grdControlDetail.RowCount - 1).Cells("col_Name").Value = poControl.Name
            End If
            For Each Control As Control In poControl.Controls
                If Control.Controls.Count > 0 Then
                    CreateRowsSubControl(Control)
                End If
                grdControlDetail.Rows.Add()

                grdControlDetail.Rows(grdControlDetail.RowCount - 1).Cells("col_Text").Value = Control.Text
                grdControlDetail.Rows(grdControlDetail.RowCount - 1).Cells("col_Name").Value = Control.Name
            Next Control
        Catch ex As Exception
            ' Rethrown so that Control_Click shows the error.
            Throw ex
        End Try

    End Sub
    ''' <summary>
    ''' Writes the property-panel text boxes back onto the control held in tmpObject. This is the
    ''' reverse of the copy made in Control_Click.
    ''' </summary>
    Private Sub setProperty_Control()
        Try
            If tmpObject IsNot Nothing Then
                Dim oControl = New Object()
                ' If tmpObject is none of these types, oControl stays a plain Object. The
                ' late-bound Name below then throws, and the Catch shows the select-control
                ' message.
                Select Case tmpObject.GetType().ToString.ToUpper
                    Case "WMS_STD_REPORT_DESIGN.UCDATESTART_END"
                        oControl = New ucDateStart_End
                        oControl = DirectCast(tmpObject, ucDateStart_End)
                        oControl.lblFromDate.Text = txtText1.Text
                    Case "WMS_STD_REPORT_DESIGN.UCCUSTOMER"
                        oControl = New ucCustomer
                        oControl = DirectCast(tmpObject, ucCustomer)
                        oControl.lblCustomer.Text = txtText1.Text
                    Case "WMS_STD_REPORT_DESIGN.UCITEMSTATUS"
                        oControl = New ucItemStatus
                        oControl = DirectCast(tmpObject, ucItemStatus)
                        oControl.lblStatusItem.Text = txtText1.Text
                    Case "WMS_STD_REPORT_DESIGN.UCSORT"
                        oControl = New ucSort
                        oControl = DirectCast(tmpObject, ucSort)
                        oControl.gbSortBy.Text = txtText1.Text
                        oControl.lblSortBy.Text = txtText2.Text
                        oControl.chkSortOrder.Text = txtText3.Text
                        ' Sort items are replaced, not merged: the list is cleared and refilled
                        ' from txtText4 split on commas. Pieces are not trimmed, so "Code, Name"
                        ' adds "Code" and " Name". A blank box leaves the list empty.
                        oControl.cbSortBy.Items.Clear()
                        If txtText4.Text.Trim <> "" Then
                            Dim arr As String() = txtText4.Text.Split(",")
                            Dim s As String
                            If arr.Length > 0 Then
                                For Each s In arr
                                    oControl.cbSortBy.Items.Add(s)
                                Next
                            End If

                        End If
                    Case "WMS_STD_REPORT_DESIGN.UCDOCUMENTTYPE"
                        oControl = New ucDocumentType
                        oControl = DirectCast(tmpObject, ucDocumentType)
                        oControl.lblDocumentType.Text = txtText1.Text
                End Select
                ' Name and StoreProc_Parameter_Name are set by late binding for every type. A type
                ' without either member throws and ends in the same message.
                oControl.Name = txtName.Text
                oControl.StoreProc_Parameter_Name = txtStoreProc_Parameter_Name1.Text
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error("Please Select Control.")
        End Try
    End Sub
    Private Sub mnuSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuSave.Click
        Try


            '*********************************************************************************************************
            'Layout
            '*********************************************************************************************************
            Dim oString_KeyP_New As String = ""
            Dim oReport_Name As String = ""

            ' SelectedValue returns an Object, which is converted to String for both variables.
            oReport_Name = Me.cboMainReport.SelectedValue
            oString_KeyP_New = Me.cboMainReport.SelectedValue

            Dim oStoreProc_Name As String = ""
            Dim oKey_Str As String = ""

            oStoreProc_Name = txtStoreProc_Name.Text.Trim
            Dim oCollStore As New List(Of Store_Proc_Parameter)
            Dim oCollReport As New List(Of config_ReportUserControl_Parameter_Control)
            Dim oUserControl_Type As String = ""
            Dim oUserControl_Name As String = ""
            For Each poControl As Control In pnlLayout.Controls

                oUserControl_Type = poControl.GetType().ToString.ToUpper
                oUserControl_Name = poControl.Name
            Next poControl

            'Store Param
            oKey_Str = ""
            For i As Integer = 0 To oCollStore_Parameter.Count - 1
                Dim oColl As New Store_Proc_Parameter
                oColl = oCollStore_Parameter(i)
                oKey_Str = oColl.userControl_Name + oColl.Control_Name + oColl.Parameter
                If oDicStore_Parameter.ContainsKey(oKey_Str) Then
                    Dim oDic As New Store_Proc_Parameter
                    oDic = oDicStore_Parameter(oKey_Str)

                End If
            Next

            'Report Param
            oKey_Str = ""
            For i As Integer = 0 To oCollReport_Parameter.Count - 1
                Dim oColl As New config_ReportUserControl_Parameter_Control
                oColl = oCollReport_Parameter(i)
                oKey_Str = oColl.userControl_Name + oColl.Control_Name + oColl.Report_Parameter_Name
                If oDicReport_Parameter.ContainsKey(oKey_Str) Then
                    Dim oDic As New config_ReportUserControl_Parameter_Control
                    oDic = oDicReport_Parameter(oKey_Str)
                End If
            Next
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Applies the panel's edits to the current control. setProperty_Control shows its own error
    ''' message.
    ''' </summary>
    Private Sub btnSetProperty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetProperty.Click
        Try
            setProperty_Control()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Deletes each selected control. A control with a Tag first has its layout record deleted
    ''' through ms_Location using that Tag. Each control is then removed from the parent of the
    ''' first selected control and disposed, and the selection is cleared afterwards.
    ''' </summary>
    Private Sub mnuCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuDelete.Click
        Try
            Dim oRootControl As System.Windows.Forms.Control = _PickBox.SelectedControls(0).Parent
            If _PickBox.SelectedControls.Count > 0 Then
                For Each oControl As Control In _PickBox.SelectedControls
                    ' Uses the Tag of each control being removed.
                    If Not oControl.Tag Is Nothing Then
                        Dim oLayout As New ms_Location(ms_Location.enuOperation_Type.DELETE)
                        oLayout.Delete_Location_Layout(oControl.Tag)
                    End If
                    oRootControl.Controls.Remove(oControl)
                    oControl.Dispose()
                Next
                _PickBox.ClearSelection()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error("Please Select Control.")
        End Try
    End Sub
    ''' <summary>
    ''' Every selected control takes the Left of SelectedControls(0).
    ''' </summary>
    Private Sub mnuAlignLeft_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuAlignLeft.Click
        Dim cControl As Control

        For Each cControl In _PickBox.SelectedControls
            cControl.Left = _PickBox.SelectedControls(0).Left
        Next

    End Sub
    ''' <summary>
    ''' Lines up right edges with the first control: X = ref.X + ref.Width - own width. With ref X
    ''' 10 and width 100, a control 40 wide moves to X 70. Item 0 is skipped because it is the
    ''' reference.
    ''' </summary>
    Private Sub mnuAlignRight_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuAlignRight.Click
        Dim nCount As Integer

        For nCount = 0 To _PickBox.SelectedControls.Count - 1
            With _PickBox.SelectedControls(nCount)
                If nCount = 0 Then
                Else
                    .Location = New Point(_PickBox.SelectedControls(0).Location.X + _PickBox.SelectedControls(0).Width - _
                                            .Width, .Location.Y)
                End If
            End With
        Next

    End Sub
    ''' <summary>
    ''' Every selected control takes the Top of the first selected one.
    ''' </summary>
    Private Sub mnuAlignTop_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuAlignTop.Click
        Dim cControl As Control

        For Each cControl In _PickBox.SelectedControls
            cControl.Top = _PickBox.SelectedControls(0).Top
        Next

    End Sub
    ''' <summary>
    ''' Lines up bottom edges: Y = ref.Y + ref.Height - own height. With ref Y 20 and height 30, a
    ''' control 10 high moves to Y 40.
    ''' </summary>
    Private Sub mnuAlignBottom_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuAlignBottom.Click
        Dim nCount As Integer

        For nCount = 0 To _PickBox.SelectedControls.Count - 1
            With _PickBox.SelectedControls(nCount)
                If nCount = 0 Then
                Else
                    .Location = New Point(.Location.X, _PickBox.SelectedControls(0).Location.Y + _
                            _PickBox.SelectedControls(0).Height - .Height)
                End If
            End With
        Next

    End Sub
    ''' <summary>
    ''' Places controls side by side in selection order, each at the previous one's right edge,
    ''' sharing the first one's top. With the first at X 10 and width 100 and the second 50 wide,
    ''' the second goes to X 110 and the third to X 160.
    ''' </summary>
    Private Sub mnuAlignContiguous_Click(ByVal sender As Object, ByVal e As EventArgs) _
            Handles mnuAlignContiguous.Click
        Dim nCount As Integer

        For nCount = 0 To _PickBox.SelectedControls.Count - 1
            With _PickBox.SelectedControls(nCount)
                If nCount = 0 Then
                Else
                    .Location = New Point(_PickBox.SelectedControls(nCount - 1).Location.X + _
                            _PickBox.SelectedControls(nCount - 1).Width, _PickBox.SelectedControls(0).Location.Y)
                End If
            End With
        Next

    End Sub
    ''' <summary>
    ''' Copies the first selected control's width onto the other selected controls.
    ''' </summary>
    Private Sub mnuSameWidth_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuSameWidth.Click
        Dim nCount As Integer

        For nCount = 0 To _PickBox.SelectedControls.Count - 1
            With _PickBox.SelectedControls(nCount)
                If nCount = 0 Then
                Else
                    .Width = _PickBox.SelectedControls(0).Width
                End If
            End With
        Next

    End Sub
    ''' <summary>
    ''' Copies the first selected control's height onto the other selected controls.
    ''' </summary>
    Private Sub mnuSameHeight_Click(ByVal sender As Object, ByVal e As EventArgs) _
            Handles mnuSameHeight.Click
        Dim nCount As Integer

        For nCount = 0 To _PickBox.SelectedControls.Count - 1
            With _PickBox.SelectedControls(nCount)
                If nCount = 0 Then
                Else
                    .Height = _PickBox.SelectedControls(0).Height
                End If
            End With
        Next

    End Sub
    ''' <summary>
    ''' Copies both width and height of the first selected control onto the others.
    ''' </summary>
    Private Sub mnuSameSize_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuSameSize.Click
        Dim nCount As Integer

        For nCount = 0 To _PickBox.SelectedControls.Count - 1
            With _PickBox.SelectedControls(nCount)
                If nCount = 0 Then
                Else
                    .Width = _PickBox.SelectedControls(0).Width
                    .Height = _PickBox.SelectedControls(0).Height
                End If
            End With
        Next

    End Sub
    Private Sub mnuClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuClear.Click
        ' Removes and disposes the controls. Parameter lists and dictionaries are left
        ' as they are.
        _PickBox.ClearSelection()
        ' Copies the controls to an array before clearing, so disposal does not walk the live
        ' collection while it changes. With an empty panel the bound of -1 gives a zero-length
        ' array.
        Dim oRemoved(pnlLayout.Controls.Count - 1) As Control
        pnlLayout.Controls.CopyTo(oRemoved, 0)
        pnlLayout.Controls.Clear()
        For Each oCtrl As Control In oRemoved
            oCtrl.Dispose()
        Next
    End Sub
    Private Sub btnAdd_Sp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd_Sp.Click
        Try
            Dim oColl_Para As New Store_Proc_Parameter

            oColl_Para.userControl_Name = txtName.Text.Trim
            oColl_Para.Control_Name = txtControlS1.Text.Trim
            oColl_Para.Parameter = txtStoreProc_Parameter_Name1.Text.Trim

            Dim oKey_Str As String = oColl_Para.userControl_Name + oColl_Para.Control_Name + oColl_Para.Parameter
            If oDicStore_Parameter.ContainsKey(oKey_Str) Then
                W_Language.W_MSG_Information("ข้อมูลซ้ำ")
                Exit Sub
            End If
            ' Dictionary, list and grid are each extended once, so the last grid row matches the
            ' last list item.
            oDicStore_Parameter.Add(oKey_Str, oColl_Para)
            oCollStore_Parameter.Add(oColl_Para)

            addDataGrid_StorePara(txtStoreProc_Parameter_Name1.Text.Trim, txtControlS1.Text.Trim)

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Column 0 takes the parameter name and column 1 the control name. Errors are passed back to
    ''' the calling handler.
    ''' </summary>
    Private Sub addDataGrid_StorePara(ByVal StoreProc_Parameter_Name As String, ByVal Control_Name As String)
        'StorePar                    ame 
        Try
            grdStorePara.Rows.Add()
            grdStorePara.Rows(grdStorePara.Rows.Count - 1).Cells(0).Value = StoreProc_Parameter_Name
            grdStorePara.Rows(grdStorePara.Rows.Count - 1).Cells(1).Value = Control_Name
        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    ''' <summary>
    ''' Adds a report binding keyed on user control, sub-control and report parameter name.
    ''' Control_Name_Parameter from txtControlP1 is stored but is not part of the key, so two
    ''' bindings that differ only in it count as duplicates.
    ''' </summary>
    Private Sub btnAdd_Rp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd_Rp.Click
        Try
            Dim oColl_Para As New config_ReportUserControl_Parameter_Control

            oColl_Para.userControl_Name = txtName.Text.Trim
            oColl_Para.Control_Name = txtControlS1.Text.Trim
            oColl_Para.Report_Parameter_Name = txtReport_Parameter_Name1.Text.Trim
            oColl_Para.Control_Name_Parameter = txtControlP1.Text.Trim


            Dim oKey_Str As String = oColl_Para.userControl_Name + oColl_Para.Control_Name + oColl_Para.Report_Parameter_Name
            If oDicReport_Parameter.ContainsKey(oKey_Str) Then
                W_Language.W_MSG_Information("ข้อมูลซ้ำ")
                Exit Sub
            End If
            oDicReport_Parameter.Add(oKey_Str, oColl_Para)
            oCollReport_Parameter.Add(oColl_Para)

            ' The new grid row shows the txtControlP1 value in its control column.
            addDataGrid_ReportPara(txtReport_Parameter_Name1.Text.Trim, txtControlP1.Text.Trim)

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Column 0 takes the report parameter name and column 1 the control name. Errors are passed
    ''' back to the caller.
    ''' </summary>
    Private Sub addDataGrid_ReportPara(ByVal Report_Parameter_Name As String, ByVal Control_Name As String)
        Try
            grdReportPara.Rows.Add()
            grdReportPara.Rows(grdReportPara.Rows.Count - 1).Cells(0).Value = Report_Parameter_Name
            grdReportPara.Rows(grdReportPara.Rows.Count - 1).Cells(1).Value = Control_Name
        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    ''' <summary>
    ''' Removes the current grid row, the list item at the same index, and that item's dictionary
    ''' key. This depends on row i matching list item i. With no current row, reading its Index
    ''' throws and the error is shown.
    ''' </summary>
    Private Sub btnDel_Sp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDel_Sp.Click
        Try
            If grdStorePara.Rows.Count = 0 Then
                Exit Sub
            End If
            Dim nIndex As Integer = grdStorePara.CurrentRow.Index
            grdStorePara.Rows.RemoveAt(nIndex)
            Dim oColl_Para As New Store_Proc_Parameter

            ' The item is read before RemoveAt because its key is needed to remove the dictionary
            ' entry.
            oColl_Para = oCollStore_Parameter(nIndex)
            Dim oKey_Str As String = oColl_Para.userControl_Name + oColl_Para.Control_Name + oColl_Para.Parameter

            oDicStore_Parameter.Remove(oKey_Str)
            oCollStore_Parameter.RemoveAt(nIndex)

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Does the same removal for report bindings, keeping grdReportPara, oCollReport_Parameter and
    ''' oDicReport_Parameter in step.
    ''' </summary>
    Private Sub btnDel_Rp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDel_Rp.Click
        Try
            If grdReportPara.Rows.Count = 0 Then
                Exit Sub
            End If
            Dim nIndex As Integer = grdReportPara.CurrentRow.Index
            grdReportPara.Rows.RemoveAt(nIndex)
            Dim oColl_Para As New config_ReportUserControl_Parameter_Control

            oColl_Para = oCollReport_Parameter(nIndex)
            Dim oKey_Str As String = oColl_Para.userControl_Name + oColl_Para.Control_Name + oColl_Para.Report_Parameter_Name

            oDicReport_Parameter.Remove(oKey_Str)
            oCollReport_Parameter.RemoveAt(nIndex)

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

#End Region


End Class
