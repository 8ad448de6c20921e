' Builds the list of stored-procedure parameters for a report from the filter user controls on the
' form, then opens the report through LoadReport. Each entry in oCollReport_Control names a
' control and its type. The handler finds that control anywhere in the form's control tree and
' casts it to the type given by Control_Type. It then reads one value for each configured
' parameter, which is usually an empty string unless the control's checkbox is ticked. A ticked
' filter left blank shows an error and returns before LoadReport, so nothing is printed. The
' fields _isStore_Paramerter and _isReport_Paramerter, shared with the rest of the partial class,
' decide whether the list is built and which flag LoadReport receives.
Imports WMS_STD_REPORT_Design
Imports WMS_STD_Master
Imports System.Collections.Generic
Partial Public Class frmMainReport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the print request by turning configured controls into name/value pairs and passing
    ''' them on. The handler ends in one of three ways: a LoadReport call, an early Exit Sub after a
    ''' validation message, or the catch showing an exception message. In the last two cases no
    ''' report is loaded, and the list built so far is dropped.
    ''' </summary>
    Public Sub btnPrintReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Created fresh on every click, so values never carry over from an earlier print. When
            ' _isStore_Paramerter is False, this empty list is exactly what LoadReport receives.
            Dim oCollSotreProc_Paramerter As New List(Of Store_Proc_Parameter)
            ' When the flag is False, the whole control scan is skipped, no filter validation
            ' runs, and the report loads with no stored-procedure parameters.
            If _isStore_Paramerter = True Then
                ' Entries are appended in oCollReport_Control order, and within each control in
                ' its StoreProc_Parameter order, so the order of the final list mirrors the
                ' configuration.
                For Each oControlReport As config_ReportUserControl In oCollReport_Control
                    ' Find with searchAllChildren True also looks inside nested panels and group
                    ' boxes. If nothing matches, the configured control is skipped without any
                    ' message, so its parameters are not sent. When several controls share the
                    ' name, only oControls(0) is used.
                    Dim oControls As Control() = Me.Controls.Find(oControlReport.Control_Name, True)
                    ' The length check guards the oControls(0) access used in every branch below.
                    ' Without it, a configured name with no matching control would throw
                    ' IndexOutOfRangeException into the catch.
                    If oControls.Length > 0 Then
                        ' Each configured parameter adds at most one entry. A branch's empty-field
                        ' check runs once for each matching parameter, so a control with three
                        ' parameters is checked three times. The first failure ends the handler.
                        For Each oPatameter As config_ReportUserControl_Parameter_Control In oControlReport.StoreProc_Parameter
                            ' Reset for each parameter, so an entry is added only when a branch
                            ' below recognises the parameter name. An unknown control type or
                            ' parameter name leaves it False, and that parameter is dropped
                            ' without a message.
                            Dim chkAdd As Boolean = False
                            ' Only parameters whose Control_Name equals the owning control's name
                            ' are used, and any others in the list are ignored. If none match,
                            ' that control's branch never runs, and neither does its empty-field
                            ' check.
                            If oControlReport.Control_Name = oPatameter.Control_Name Then
                                '-------- Add Parameter On List ------------'
                                Dim oStore_Proc_Paramerter As New Store_Proc_Parameter
                                ' The stored-procedure parameter name comes straight from
                                ' configuration. Its value is filled in by the branch for this
                                ' control type.
                                oStore_Proc_Paramerter.Parameter = oPatameter.StoreProc_Parameter_Name
                                ' Default value that a matching branch overwrites. An entry sent
                                ' with an empty value therefore means the filter was off, not that
                                ' no branch matched, because unmatched entries are never added.
                                oStore_Proc_Paramerter.Parameter_Value = ""
                                ' Upper-casing makes the configured type name case-insensitive:
                                ' ucLock, UCLOCK and UcLock all reach the first branch. Parameter
                                ' names are upper-cased the same way in each branch and compared
                                ' with upper-case literals.
                                Dim Control_Type As String = oControlReport.Control_Type.ToUpper
                                If Control_Type = "UCLOCK" Then
                                    '-------- Add Parameter On List ------------'
                                    Dim oControlLock As New ucLock
                                    ' CType throws InvalidCastException if the control found by
                                    ' name is not a ucLock, and the catch reports it. The same
                                    ' holds for every cast below whenever the configured
                                    ' Control_Type differs from the real control.
                                    oControlLock = CType(oControls(0), ucLock)
                                    Dim Control_Parameter As String = oPatameter.Control_Name_Parameter.ToUpper
                                    If Control_Parameter = "PST_FROMROW" Then
                                        chkAdd = True
                                        ' IIf always evaluates both arguments, so obj_FromRow is
                                        ' read even when the lock box is unticked; only the chosen
                                        ' result depends on the checkbox. When unticked, an empty
                                        ' string is sent rather than leaving the parameter out.
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oControlLock.chkLock.Checked, oControlLock.obj_FromRow, "")
                                    ElseIf Control_Parameter = "PST_TOROW" Then
                                        chkAdd = True
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oControlLock.chkLock.Checked, oControlLock.obj_ToRow, "")
                                    End If
                                    ' Runs after the value is set, whatever the parameter name
                                    ' was. Only txtFromRow is tested, so a ticked lock with a From
                                    ' row and an empty To row passes this check.
                                    If oControlLock.chkLock.Checked = True Then
                                        If oControlLock.txtFromRow.Text = "" Then
                                            ' Exit Sub returns before LoadReport, so the partly
                                            ' built list is discarded and the user can fill the
                                            ' field and click again. The message joins fixed text
                                            ' with the control's own label, so it names the field
                                            ' that needs input.
                                            W_Language.W_MSG_Error("กรุณาป้อนข้อมูล " & oControlLock.lblLock.Text & "ก่อนออกรายงาน")
                                            Exit Sub
                                        End If
                                    End If

                                ElseIf Control_Type = "UCPRODUCT" Then
                                    Dim oPObject As New ucProduct
                                    oPObject = CType(oControls(0), ucProduct)
                                    Dim Control_Parameter As String = oPatameter.Control_Name_Parameter.ToUpper
                                    If Control_Parameter = "PRODUCT_INDEX" Then
                                        chkAdd = True
                                        ' All product values come from Product_Object, while the
                                        ' emptiness check below tests the txtProduct_Id text. The
                                        ' check therefore passes whenever that text box holds
                                        ' anything, whatever Product_Object contains.
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oPObject.chkProduct.Checked, oPObject.Product_Object.Product_Index, "")
                                    ElseIf Control_Parameter = "PRODUCT_ID" Then
                                        chkAdd = True
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oPObject.chkProduct.Checked, oPObject.Product_Object.Product_Id, "")
                                    ElseIf Control_Parameter = "PRODUCT_NAME" Then
                                        chkAdd = True
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oPObject.chkProduct.Checked, oPObject.Product_Object.Product_Name_th, "")
                                    ElseIf Control_Parameter = "PRODUCT_INDEXCHECK" Then
                                        chkAdd = True
                                        ' Sends the tick state itself as a Boolean. The other
                                        ' product parameters instead send an empty string when the
                                        ' box is unticked.
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oPObject.chkProduct.Checked, True, False)
                                    End If
                                    If oPObject.chkProduct.Checked = True Then
                                        If oPObject.txtProduct_Id.Text = "" Then
                                            W_Language.W_MSG_Error("กรุณาป้อนข้อมูล " & oPObject.lblProduct.Text & "ก่อนออกรายงาน")
                                            Exit Sub
                                        End If
                                    End If

                                ElseIf Control_Type = "UCTEXTBOX" Then
                                    Dim oTextBoxObj As New ucTextBox
                                    oTextBoxObj = CType(oControls(0), ucTextBox)
                                    Dim Control_Parameter As String = oPatameter.Control_Name_Parameter.ToUpper
                                    If Control_Parameter = "PST_UCTEXTBOX" Then
                                        chkAdd = True
                                        ' No checkbox is read here, so the text box value is sent
                                        ' every time, even when empty. This branch has no
                                        ' empty-field check.
                                        oStore_Proc_Paramerter.Parameter_Value = oTextBoxObj.txtBox_Obj.txtBox
                                    End If

                                ElseIf Control_Type = "UCSKU_BEETWEEN" Then
                                    Dim oSkuObj As New ucSKU_Beetween
                                    oSkuObj = CType(oControls(0), ucSKU_Beetween)
                                    Dim Control_Parameter As String = oPatameter.Control_Name_Parameter.ToUpper
                                    If Control_Parameter = "PST_BEGINSKU" Then
                                        chkAdd = True
                                        ' Both SKU bounds are sent as they stand in SKU_Obj, with
                                        ' no tick test and no empty check, so a blank bound
                                        ' reaches the procedure unchanged.
                                        oStore_Proc_Paramerter.Parameter_Value = oSkuObj.SKU_Obj.beginSku
                                    ElseIf Control_Parameter = "PST_ENDSKU" Then
                                        chkAdd = True
                                        oStore_Proc_Paramerter.Parameter_Value = oSkuObj.SKU_Obj.endSku
                                    End If

                                ElseIf Control_Type = "UCLANGUAGE" Then
                                    Dim oLangObj As New ucLanguage
                                    oLangObj = CType(oControls(0), ucLanguage)
                                    Dim Control_Parameter As String = oPatameter.Control_Name_Parameter.ToUpper
                                    If Control_Parameter = "STATUS" Then
                                        chkAdd = True
                                        ' The language status is always sent; this branch reads no
                                        ' enabling checkbox and runs no validation.
                                        oStore_Proc_Paramerter.Parameter_Value = oLangObj.process_Language_Object.Status
                                    End If

                                ElseIf Control_Type = "UCITEMSTATUS" Then
                                    Dim oItemStatusObject As New ucItemStatus
                                    oItemStatusObject = CType(oControls(0), ucItemStatus)
                                    Dim Control_Parameter As String = oPatameter.Control_Name_Parameter.ToUpper
                                    If Control_Parameter = "PST_ITEMSTATUS_VALUE" Then
                                        chkAdd = True
                                        ' The two parameters read different sources:
                                        ' PST_ITEMSTATUS_VALUE takes ProcessStatus_Object.Status
                                        ' and PST_TOITEMSTATUS takes the combo's SelectedValue.
                                        ' The check below looks only at the combo's displayed
                                        ' Text.
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oItemStatusObject.chkStatusItem.Checked, oItemStatusObject.ProcessStatus_Object.Status, "")
                                    ElseIf Control_Parameter = "PST_TOITEMSTATUS" Then
                                        chkAdd = True
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oItemStatusObject.chkStatusItem.Checked, oItemStatusObject.cbStatusItem.SelectedValue, "")
                                    End If
                                    If oItemStatusObject.chkStatusItem.Checked = True Then
                                        If oItemStatusObject.cbStatusItem.Text = "" Then
                                            W_Language.W_MSG_Error("กรุณาป้อนข้อมูล " & oItemStatusObject.lblStatusItem.Text & "ก่อนออกรายงาน")
                                            Exit Sub
                                        End If
                                    End If
                                ElseIf Control_Type = "UCPRODUCTTYPEGRD" Then
                                    Dim oObjectCheck As New ucProductTypeGrd
                                    oObjectCheck = CType(oControls(0), ucProductTypeGrd)
                                    Dim Control_Parameter As String = oPatameter.Control_Name_Parameter.ToUpper
                                    If Control_Parameter = "PRODUCTTYPEGRD" Then
                                        chkAdd = True
                                        ' The value is whatever SelectchkDrd of the control
                                        ' returns for its grdProductType grid. It is sent without
                                        ' a tick test or validation.
                                        oStore_Proc_Paramerter.Parameter_Value = oObjectCheck.SelectchkDrd(oObjectCheck.grdProductType)
                                    End If
                                ElseIf Control_Type = "UCAGEREMAIN" Then
                                    Dim oAgeRemainObject As New ucAgeRemain
                                    oAgeRemainObject = CType(oControls(0), ucAgeRemain)
                                    Dim Control_Parameter As String = oPatameter.Control_Name_Parameter.ToUpper
                                    If Control_Parameter = "STARTDATE" Then
                                        chkAdd = True
                                        ' Start and end dates come from ucAgeRemain_Class, but the
                                        ' check below tests only txtStartDateExp, so an empty end
                                        ' part is not caught here.
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oAgeRemainObject.chkAgeRemain.Checked, oAgeRemainObject.ucAgeRemain_Class.StartDate, "")
                                    ElseIf Control_Parameter = "ENDDATE" Then
                                        chkAdd = True
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oAgeRemainObject.chkAgeRemain.Checked, oAgeRemainObject.ucAgeRemain_Class.EndDate, "")
                                    End If
                                    If oAgeRemainObject.chkAgeRemain.Checked = True Then
                                        If oAgeRemainObject.txtStartDateExp.Text = "" Then
                                            W_Language.W_MSG_Error("กรุณาป้อนข้อมูล " & oAgeRemainObject.lblTotalExp.Text & "ก่อนออกรายงาน")
                                            Exit Sub
                                        End If
                                    End If
                                ElseIf Control_Type = "UCFROMSTORE" Then
                                    Dim oObjectCheck As New ucFromStore
                                    oObjectCheck = CType(oControls(0), ucFromStore)
                                    Dim Control_Parameter As String = oPatameter.Control_Name_Parameter.ToUpper
                                    If Control_Parameter = "WAREHOUSE_INDEX" Then
                                        chkAdd = True
                                        ' Warehouse and room indexes both depend on the single
                                        ' chkFromStore box. Validation tests only the cboFromStore
                                        ' text, so a blank room part still passes.
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oObjectCheck.chkFromStore.Checked, oObjectCheck.ucFromStore_Object.Warehouse_Index, "")
                                    ElseIf Control_Parameter = "ROOM_INDEX" Then
                                        chkAdd = True
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oObjectCheck.chkFromStore.Checked, oObjectCheck.ucFromStore_Object.Room_Index, "")
                                    End If
                                    If oObjectCheck.chkFromStore.Checked = True Then
                                        If oObjectCheck.cboFromStore.Text = "" Then
                                            W_Language.W_MSG_Error("กรุณาป้อนข้อมูล " & oObjectCheck.lblFromStore.Text & "ก่อนออกรายงาน")
                                            Exit Sub
                                        End If
                                    End If

                                ElseIf Control_Type = "UCTIMEINTERVAL" Then
                                    Dim oTimeIntervalobj As New ucTimeInterval
                                    oTimeIntervalobj = CType(oControls(0), ucTimeInterval)
                                    Dim Control_Parameter As String = oPatameter.Control_Name_Parameter.ToUpper
                                    If Control_Parameter = "CBOMONTHNOMOVE" Then
                                        chkAdd = True
                                        ' The If operator evaluates only the chosen argument, so
                                        ' the CInt of cboMonthNoMove.SelectedItem runs only when
                                        ' chkIncludeNewOrder is ticked. With no item selected,
                                        ' or a non-numeric item, it throws, the catch below shows
                                        ' the error, and no report is opened.
                                        oStore_Proc_Paramerter.Parameter_Value = If(oTimeIntervalobj.chkIncludeNewOrder.Checked, CObj(CInt(oTimeIntervalobj.cboMonthNoMove.SelectedItem.ToString)), "")
                                    ElseIf Control_Parameter = "NUMMONTHCHECK" Then
                                        chkAdd = True
                                        ' Boolean companion of CBOMONTHNOMOVE, True when the month
                                        ' filter is ticked. With both configured, the procedure
                                        ' gets the month count and the on/off state.
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oTimeIntervalobj.chkIncludeNewOrder.Checked, True, False)
                                    End If
                                    If oTimeIntervalobj.chkIncludeNewOrder.Checked = True Then
                                        ' The emptiness check reads txtMonthSelected, not the
                                        ' cboMonthNoMove combo that supplied the value.
                                        If oTimeIntervalobj.txtMonthSelected.Text = "" Then
                                            W_Language.W_MSG_Error("กรุณาป้อนข้อมูล " & oTimeIntervalobj.lblTimeInterval.Text & "ก่อนออกรายงาน")
                                            Exit Sub
                                        End If
                                    End If

                                ElseIf Control_Type = "UCSHOWREPORTBYDATE" Then
                                    Dim oShowReportByDateobj As New ucShowReportbyDate
                                    oShowReportByDateobj = CType(oControls(0), ucShowReportbyDate)
                                    Dim Control_Parameter As String = oPatameter.Control_Name_Parameter.ToUpper
                                    If Control_Parameter = "ISCHECKREPORT" Then
                                        chkAdd = True
                                        ' Sends True when the rdbOrderDate radio button is chosen
                                        ' and False for any other choice. There is no empty case
                                        ' to validate.
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oShowReportByDateobj.rdbOrderDate.Checked, True, False)
                                    End If
                                ElseIf Control_Type = "UCPRODUCTTYPE" Then
                                    Dim oObjectCheck As New ucProductType
                                    oObjectCheck = CType(oControls(0), ucProductType)
                                    Dim Control_Parameter As String = oPatameter.Control_Name_Parameter.ToUpper
                                    If Control_Parameter = "PRODUCTTYPE_INDEX" Then
                                        chkAdd = True
                                        ' The product-type parameters read cbProductType in
                                        ' different ways: the selected value, the selected
                                        ' position (SelectedIndex, which is -1 when nothing is
                                        ' chosen), and the value as text. PRODUCTTYPECHECK sends
                                        ' the tick state instead.
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oObjectCheck.chkProductType.Checked, oObjectCheck.cbProductType.SelectedValue, "")
                                    ElseIf Control_Parameter = "PRODUCTTYPE_ID" Then
                                        chkAdd = True
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oObjectCheck.chkProductType.Checked, oObjectCheck.cbProductType.SelectedIndex, "")
                                    ElseIf Control_Parameter = "PRODUCTTYPE_NAME" Then
                                        chkAdd = True
                                        ' Convert.ToString gives an empty value when nothing is
                                        ' selected, so an unticked filter never stops the print.
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oObjectCheck.chkProductType.Checked, Convert.ToString(oObjectCheck.cbProductType.SelectedValue), "")
                                    ElseIf Control_Parameter = "PRODUCTTYPECHECK" Then
                                        chkAdd = True
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oObjectCheck.chkProductType.Checked, True, False)
                                    End If
                                    If oObjectCheck.chkProductType.Checked = True Then
                                        ' A ticked filter with blank combo text stops the print,
                                        ' whatever SelectedValue holds.
                                        If oObjectCheck.cbProductType.Text = "" Then
                                            W_Language.W_MSG_Error("กรุณาป้อนข้อมูล " & oObjectCheck.lblProductType.Text & "ก่อนออกรายงาน")
                                            Exit Sub
                                        End If
                                    End If
                                ElseIf Control_Type = "UCZONE" Then
                                    Dim ouczone As New ucZone
                                    ouczone = CType(oControls(0), ucZone)
                                    Dim Control_Parameter As String = oPatameter.Control_Name_Parameter.ToUpper
                                    If Control_Parameter = "PST_ZONE_INDEX" Then
                                        chkAdd = True
                                        ' The zone, user, room and warehouse branches share one
                                        ' pattern. Each sends the combo's SelectedValue when its
                                        ' box is ticked and an empty string otherwise, then checks
                                        ' the same combo's Text for blanks.
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(ouczone.chkZone.Checked, ouczone.cbZone.SelectedValue, "")
                                    End If
                                    If ouczone.chkZone.Checked = True Then
                                        If ouczone.cbZone.Text = "" Then
                                            W_Language.W_MSG_Error("กรุณาป้อนข้อมูล " & ouczone.lblZone.Text & "ก่อนออกรายงาน")
                                            Exit Sub
                                        End If
                                    End If
                                ElseIf Control_Type = "UCUSER" Then
                                    Dim ouser As New ucUser
                                    ouser = CType(oControls(0), ucUser)
                                    Dim Control_Parameter As String = oPatameter.Control_Name_Parameter.ToUpper
                                    If Control_Parameter = "PST_USER_INDEX" Then
                                        chkAdd = True
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(ouser.chkUser.Checked, ouser.cbUser.SelectedValue, "")
                                    End If
                                    If ouser.chkUser.Checked = True Then
                                        If ouser.cbUser.Text = "" Then
                                            W_Language.W_MSG_Error("กรุณาป้อนข้อมูล " & ouser.lblZone.Text & "ก่อนออกรายงาน")
                                            Exit Sub
                                        End If
                                    End If
                                ElseIf Control_Type = "UCROOM" Then
                                    Dim oobjectcheck As New ucRoom
                                    oobjectcheck = CType(oControls(0), ucRoom)
                                    Dim Control_Parameter As String = oPatameter.Control_Name_Parameter.ToUpper
                                    If Control_Parameter = "PST_ROOM_INDEX" Then
                                        chkAdd = True
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oobjectcheck.chkRoom.Checked, oobjectcheck.cbRoom.SelectedValue, "")
                                    End If
                                    If oobjectcheck.chkRoom.Checked = True Then
                                        If oobjectcheck.cbRoom.Text = "" Then
                                            W_Language.W_MSG_Error("กรุณาป้อนข้อมูล " & oobjectcheck.lblRoom.Text & "ก่อนออกรายงาน")
                                            Exit Sub
                                        End If
                                    End If
                                ElseIf Control_Type = "UCWHEREHOUSE" Then
                                    Dim oobjectcheck As New ucWherehouse
                                    oobjectcheck = CType(oControls(0), ucWherehouse)
                                    Dim Control_Parameter As String = oPatameter.Control_Name_Parameter.ToUpper
                                    If Control_Parameter = "PST_STORE_INDEX" Then
                                        chkAdd = True
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oobjectcheck.chkStore.Checked, oobjectcheck.cbStore.SelectedValue, "")
                                    End If
                                    If oobjectcheck.chkStore.Checked = True Then
                                        If oobjectcheck.cbStore.Text = "" Then
                                            W_Language.W_MSG_Error("กรุณาป้อนข้อมูล " & oobjectcheck.lblStore.Text & "ก่อนออกรายงาน")
                                            Exit Sub
                                        End If
                                    End If
                                ElseIf Control_Type = "UC_LOCATIONFROMTO" Then
                                    Dim oobjectcheck As New uc_LocationFromTo
                                    oobjectcheck = CType(oControls(0), uc_LocationFromTo)
                                    Dim Control_Parameter As String = oPatameter.Control_Name_Parameter.ToUpper
                                    If Control_Parameter = "FROMLACATION" Then
                                        chkAdd = True
                                        ' The From value comes from the first embedded location
                                        ' control and the To value from the second, each read from
                                        ' its txtToLocation box. Neither depends on a checkbox or
                                        ' is validated, so an empty box sends an empty string.
                                        oStore_Proc_Paramerter.Parameter_Value = oobjectcheck.UcLocation1.txtToLocation.Text
                                    ElseIf Control_Parameter = "TOLACATION" Then
                                        chkAdd = True
                                        oStore_Proc_Paramerter.Parameter_Value = oobjectcheck.UcLocation2.txtToLocation.Text
                                    End If

                                ElseIf Control_Type = "UC_STATUSFROMTO" Then
                                    Dim oobjectcheck As New uc_StatusFromTo
                                    oobjectcheck = CType(oControls(0), uc_StatusFromTo)
                                    Dim Control_Parameter As String = oPatameter.Control_Name_Parameter.ToUpper
                                    If Control_Parameter = "STATUSFROM" Then
                                        chkAdd = True
                                        ' From and To statuses each follow the checkbox of their
                                        ' own embedded ucItemStatus, so either end can be off on
                                        ' its own. This composite control has no empty-field
                                        ' check.
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oobjectcheck.UcItemStatus1.chkStatusItem.Checked, oobjectcheck.UcItemStatus1.cbStatusItem.SelectedValue, "")
                                    ElseIf Control_Parameter = "STATUSTO" Then
                                        chkAdd = True
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oobjectcheck.UcItemStatus2.chkStatusItem.Checked, oobjectcheck.UcItemStatus2.cbStatusItem.SelectedValue, "")
                                    End If
                                ElseIf Control_Type = "UC_FROMSTORE_LOCATION" Then
                                    Dim oobjectcheck As New uc_FromStore_Location
                                    oobjectcheck = CType(oControls(0), uc_FromStore_Location)
                                    Dim Control_Parameter As String = oPatameter.Control_Name_Parameter.ToUpper
                                    If Control_Parameter = "FROMSTORE" Then
                                        chkAdd = True
                                        ' Store and room both follow the single chkFromStore box
                                        ' of UcFromStore1. This composite control has no
                                        ' validation step.
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oobjectcheck.UcFromStore1.chkFromStore.Checked, oobjectcheck.UcFromStore1.cboFromStore.SelectedValue, "")
                                    ElseIf Control_Parameter = "FROMROOM" Then
                                        chkAdd = True
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oobjectcheck.UcFromStore1.chkFromStore.Checked, oobjectcheck.UcFromStore1.cboFromRoom.SelectedValue, "")
                                    End If

                                ElseIf Control_Type = "UC_TOSTORE_LOCATION" Then
                                    Dim oobjectcheck As New uc_ToStore_Location
                                    oobjectcheck = CType(oControls(0), uc_ToStore_Location)
                                    Dim Control_Parameter As String = oPatameter.Control_Name_Parameter.ToUpper
                                    If Control_Parameter = "TOSTORE" Then
                                        chkAdd = True
                                        ' Mirrors the from-store branch, using UcToStore1 and its
                                        ' chkToStore box.
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oobjectcheck.UcToStore1.chkToStore.Checked, oobjectcheck.UcToStore1.cboToStore.SelectedValue, "")
                                    ElseIf Control_Parameter = "TOROOM" Then
                                        chkAdd = True
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oobjectcheck.UcToStore1.chkToStore.Checked, oobjectcheck.UcToStore1.cboToRoom.SelectedValue, "")
                                    End If

                                ElseIf Control_Type = "UCSEARCHBY" Then
                                    Dim ouc As New ucSearchBy
                                    ouc = CType(oControls(0), ucSearchBy)
                                    Dim Control_Parameter As String = oPatameter.Control_Name_Parameter.ToUpper
                                    If Control_Parameter = "PST_BYCONDITION" Then
                                        chkAdd = True
                                        ' Sends the position of the chosen search condition rather
                                        ' than its text: 0 for the first entry, and -1 when
                                        ' nothing is selected.
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(ouc.chbSearchBy.Checked, ouc.cbSearchBy.SelectedIndex, "")
                                    ElseIf Control_Parameter = "PST_BYOPERATION" Then
                                        chkAdd = True
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(ouc.chbSearchBy.Checked, ouc.txtSearchKey.Text, "")
                                    ElseIf Control_Parameter = "PST_BYDATE" Then
                                        chkAdd = True
                                        ' A custom DateTime format uses the current culture. '/'
                                        ' becomes that culture's date separator and yyyy follows
                                        ' its calendar, and the same applies to every date string
                                        ' built below.
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(ouc.chbSearchBy.Checked, ouc.dtDateCondition.Value.ToString("yyyy/MM/dd"), "")
                                    End If

                                    If ouc.chbSearchBy.Checked = True Then
                                        ' Only the search key text is required. The condition
                                        ' index and the date are sent as they stand.
                                        If ouc.txtSearchKey.Text = "" Then
                                            W_Language.W_MSG_Error("กรุณาป้อนข้อมูล " & ouc.lblSearchBy.Text & "ก่อนออกรายงาน")
                                            Exit Sub
                                        End If
                                    End If

                                ElseIf Control_Type = "UCBYCONDITION" Then
                                    Dim oObjectCheck As New ucByCondition
                                    oObjectCheck = CType(oControls(0), ucByCondition)
                                    Dim Control_Parameter As String = oPatameter.Control_Name_Parameter.ToUpper
                                    If Control_Parameter = "PST_SEARCHBY" Then
                                        chkAdd = True
                                        ' Same index-plus-text pair as ucSearchBy: the condition's
                                        ' position and the typed text, both empty strings when the
                                        ' box is unticked.
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oObjectCheck.chkByCondition.Checked, oObjectCheck.cboByCondition.SelectedIndex, "")
                                    ElseIf Control_Parameter = "PST_SEARCHBY_TXT" Then
                                        chkAdd = True
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oObjectCheck.chkByCondition.Checked, oObjectCheck.txtByCondition.Text, "")
                                    End If
                                    If oObjectCheck.chkByCondition.Checked = True Then
                                        If oObjectCheck.txtByCondition.Text = "" Then
                                            W_Language.W_MSG_Error("กรุณาป้อนข้อมูล  " & oObjectCheck.lblbycondition.Text & "ก่อนออกรายงาน")
                                            Exit Sub
                                        End If
                                    End If
                                ElseIf Control_Type = "UCSKU" Then
                                    Dim oObjectCheck As New ucSKU
                                    oObjectCheck = CType(oControls(0), ucSKU)
                                    Dim Control_Parameter As String = oPatameter.Control_Name_Parameter.ToUpper
                                    If Control_Parameter = "PST_SKU" Then
                                        chkAdd = True
                                        ' The SKU value is the typed text itself, so what is sent
                                        ' equals what the emptiness check below tests.
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oObjectCheck.chkSKU.Checked, oObjectCheck.txtSKUID.Text, "")
                                    End If
                                    If oObjectCheck.chkSKU.Checked = True Then
                                        If oObjectCheck.txtSKUID.Text = "" Then
                                            W_Language.W_MSG_Error("กรุณาป้อนข้อมูล " & oObjectCheck.lblSKU.Text & "ก่อนออกรายงาน")
                                            Exit Sub
                                        End If

                                    End If
                                ElseIf Control_Type = "UCWHROOM" Then
                                    Dim oObjectCheck As New ucWhRoom
                                    oObjectCheck = CType(oControls(0), ucWhRoom)
                                    Dim Control_Parameter As String = oPatameter.Control_Name_Parameter.ToUpper
                                    ' Comparing with "Warehouse_Index".ToUpper keeps the match
                                    ' case-insensitive, like the upper-case literals elsewhere.
                                    ' Store and room have separate checkboxes here. Unticked parts
                                    ' send empty strings, and no empty-field check runs.
                                    If Control_Parameter = "Warehouse_Index".ToUpper Then
                                        chkAdd = True
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oObjectCheck.chkStore.Checked, oObjectCheck.cbStore.SelectedValue, "")
                                    ElseIf Control_Parameter = "Room_Index".ToUpper Then
                                        chkAdd = True
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oObjectCheck.chkRoom.Checked, oObjectCheck.cbRoom.SelectedValue, "")
                                    End If
                                ElseIf Control_Type = "UCWHROOMZONE" Then
                                    Dim oObjectCheck As New ucWhRoomZone
                                    oObjectCheck = CType(oControls(0), ucWhRoomZone)
                                    Dim Control_Parameter As String = oPatameter.Control_Name_Parameter.ToUpper
                                    If Control_Parameter = "PST_STORE" Then
                                        chkAdd = True
                                        ' Three independent checkboxes: store, room and zone each
                                        ' send their combo's SelectedValue when their own box is
                                        ' ticked, or an empty string otherwise. Nothing is
                                        ' validated in this branch.
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oObjectCheck.chkStore.Checked, oObjectCheck.cbStore.SelectedValue, "")
                                    ElseIf Control_Parameter = "PST_ROOM" Then
                                        chkAdd = True
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oObjectCheck.chkRoom.Checked, oObjectCheck.cbRoom.SelectedValue, "")
                                    ElseIf Control_Parameter = "PST_ZONE" Then
                                        chkAdd = True
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oObjectCheck.chkZone.Checked, oObjectCheck.cbZone.SelectedValue, "")
                                    End If
                                ElseIf Control_Type = "UCLOCATIONTYPE" Then
                                    Dim oObjectCheck As New ucLocationType
                                    oObjectCheck = CType(oControls(0), ucLocationType)
                                    Dim Control_Parameter As String = oPatameter.Control_Name_Parameter.ToUpper
                                    If Control_Parameter = "LOCATIONTYPE_INDEX" Then
                                        chkAdd = True
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oObjectCheck.chkLocationType.Checked, oObjectCheck.cbLocationType.SelectedValue, "")
                                    End If
                                    If oObjectCheck.chkLocationType.Checked = True Then
                                        If oObjectCheck.cbLocationType.Text = "" Then
                                            W_Language.W_MSG_Error("กรุณาป้อนข้อมูล  " & oObjectCheck.lblStatus.Text & "ก่อนออกรายงาน")
                                            Exit Sub
                                        End If
                                    End If
                                ElseIf Control_Type = "UCDOCUMENTTYPE" Then
                                    Dim oObjectCheck As New ucDocumentType
                                    oObjectCheck = CType(oControls(0), ucDocumentType)
                                    Dim Control_Parameter As String = oPatameter.Control_Name_Parameter.ToUpper
                                    If Control_Parameter = "DOCUMENTTYPE_INDEX" Then
                                        chkAdd = True
                                        ' The index comes from DocumentType_Object, while
                                        ' validation checks the cbDocumentType text.
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oObjectCheck.chkDocumentType.Checked, oObjectCheck.DocumentType_Object.DocumentType_Index, "")
                                    End If
                                    If oObjectCheck.chkDocumentType.Checked = True Then
                                        If oObjectCheck.cbDocumentType.Text = "" Then
                                            W_Language.W_MSG_Error("กรุณาป้อนข้อมูล  " & oObjectCheck.lblDocumentType.Text & "ก่อนออกรายงาน")
                                            Exit Sub
                                        End If
                                    End If
                                ElseIf Control_Type = "UCSTATUS" Then
                                    Dim oObjectCheck As New ucStatus
                                    oObjectCheck = CType(oControls(0), ucStatus)
                                    Dim Control_Parameter As String = oPatameter.Control_Name_Parameter.ToUpper
                                    If Control_Parameter = "PST_STATUS" Then
                                        chkAdd = True
                                        ' The status comes from ProcessStatus_Object, while the
                                        ' check below tests the combo's Text.
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oObjectCheck.chkStatus.Checked, oObjectCheck.ProcessStatus_Object.Status, "")
                                    End If
                                    If oObjectCheck.chkStatus.Checked = True Then
                                        If oObjectCheck.cbStatus.Text = "" Then
                                            W_Language.W_MSG_Error("กรุณาป้อนข้อมูล  " & oObjectCheck.lblStatus.Text & "ก่อนออกรายงาน")
                                            Exit Sub
                                        End If
                                    End If
                                ElseIf Control_Type = "UCCUSTOMER_SHIPPING" Then
                                    Dim oObjectCheck As New ucCustomer_Shipping
                                    oObjectCheck = CType(oControls(0), ucCustomer_Shipping)
                                    Dim Control_Parameter As String = oPatameter.Control_Name_Parameter.ToUpper
                                    If Control_Parameter = "CUSTOMER_SHIPPING_INDEX" Then
                                        chkAdd = True
                                        ' Index, Str1 and company name all come from
                                        ' Customer_Shipping_Object, and CUSTOMER_SHIPPING_ID takes
                                        ' Str1. Validation checks the txtCustomer_Shipping_Id
                                        ' text.
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oObjectCheck.chkCustomer_Shipping.Checked, oObjectCheck.Customer_Shipping_Object.Customer_Shipping_Index, "")
                                    ElseIf Control_Parameter = "CUSTOMER_SHIPPING_ID" Then
                                        chkAdd = True
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oObjectCheck.chkCustomer_Shipping.Checked, oObjectCheck.Customer_Shipping_Object.Str1, "")
                                    ElseIf Control_Parameter = "CUSTOMER_SHIPPING_NAME" Then
                                        chkAdd = True
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oObjectCheck.chkCustomer_Shipping.Checked, oObjectCheck.Customer_Shipping_Object.Company_Name, "")
                                    End If
                                    If oObjectCheck.chkCustomer_Shipping.Checked = True Then
                                        If oObjectCheck.txtCustomer_Shipping_Id.Text = "" Then
                                            W_Language.W_MSG_Error("กรุณาป้อนข้อมูล  " & oObjectCheck.lblCustomer_Shipping.Text & "ก่อนออกรายงาน")
                                            Exit Sub
                                        End If
                                    End If
                                ElseIf Control_Type = "UCSORT" Then
                                    Dim oObjectCheck As New ucSort
                                    oObjectCheck = CType(oControls(0), ucSort)
                                    Dim Control_Parameter As String = oPatameter.Control_Name_Parameter.ToUpper
                                    If Control_Parameter = "CHKSORTORDER" Then
                                        chkAdd = True
                                        ' The sort-order flag and sort-by position are both always
                                        ' sent. CBSORTBY has no checkbox and gives -1 when nothing
                                        ' is selected.
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oObjectCheck.chkSortOrder.Checked, True, False)
                                    ElseIf Control_Parameter = "CBSORTBY" Then
                                        chkAdd = True
                                        oStore_Proc_Paramerter.Parameter_Value = oObjectCheck.cbSortBy.SelectedIndex
                                    End If
                                ElseIf Control_Type = "UCCHECK" Then
                                    Dim oObjectCheck As New ucCheck
                                    oObjectCheck = CType(oControls(0), ucCheck)
                                    Dim Control_Parameter As String = oPatameter.Control_Name_Parameter.ToUpper
                                    If Control_Parameter = "ISCHECK" Then
                                        chkAdd = True
                                        ' IsCheck is passed as a plain Boolean, and LBLCHECK sends
                                        ' the control's label text as a value.
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oObjectCheck.IsCheck, True, False)
                                    ElseIf Control_Parameter = "LBLCHECK" Then
                                        chkAdd = True
                                        oStore_Proc_Paramerter.Parameter_Value = oObjectCheck.lblCheck.Text
                                    End If
                                ElseIf Control_Type = "UCSUPPLIER" Then
                                    Dim oObjectCheck As New ucSupplier
                                    oObjectCheck = CType(oControls(0), ucSupplier)
                                    Dim Control_Parameter As String = oPatameter.Control_Name_Parameter.ToUpper
                                    If Control_Parameter = "SUPPLIER_INDEX" Then
                                        chkAdd = True
                                        ' Supplier values follow the product pattern: object
                                        ' properties when ticked and empty strings otherwise, with
                                        ' the supplier ID text box as the required field.
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oObjectCheck.chkSupplier.Checked, oObjectCheck.Supplier_Object.Supplier_Index, "")
                                    ElseIf Control_Parameter = "SUPPLIER_ID" Then
                                        chkAdd = True
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oObjectCheck.chkSupplier.Checked, oObjectCheck.Supplier_Object.Supplier_Id, "")
                                    ElseIf Control_Parameter = "SUPPLIER_NAME" Then
                                        chkAdd = True
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oObjectCheck.chkSupplier.Checked, oObjectCheck.Supplier_Object.Supplier_Name, "")
                                    End If
                                    If oObjectCheck.chkSupplier.Checked = True Then
                                        If oObjectCheck.txtSupplier_Id.Text = "" Then
                                            W_Language.W_MSG_Error("กรุณาป้อนข้อมูล  " & oObjectCheck.lblSupplier.Text & "ก่อนออกรายงาน")
                                            Exit Sub
                                        End If
                                    End If
                                ElseIf Control_Type = "UCCUSTOMER" Then
                                    Dim oObjectCheck As New ucCustomer
                                    oObjectCheck = CType(oControls(0), ucCustomer)
                                    Dim Control_Parameter As String = oPatameter.Control_Name_Parameter.ToUpper
                                    If Control_Parameter = "CUSTOMER_INDEX" Then
                                        chkAdd = True
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oObjectCheck.chkCustomer.Checked, oObjectCheck.Customer_Object.Customer_Index, "")
                                    ElseIf Control_Parameter = "CUSTOMER_ID" Then
                                        chkAdd = True
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oObjectCheck.chkCustomer.Checked, oObjectCheck.Customer_Object.Customer_Id, "")
                                    ElseIf Control_Parameter = "CUSTOMER_NAME" Then
                                        chkAdd = True
                                        ' Unlike the other name parameters, an unticked customer
                                        ' filter sends a fixed Thai text instead of an empty
                                        ' string, so the receiver gets that text rather than a
                                        ' blank.
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oObjectCheck.chkCustomer.Checked, oObjectCheck.Customer_Object.Customer_Name, "ทั้งหมด")
                                    ElseIf Control_Parameter = "CUSTOMER_INDEXCHECK" Then
                                        chkAdd = True
                                        ' Tick state as a Boolean, alongside the index, ID and
                                        ' name values above.
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oObjectCheck.chkCustomer.Checked, True, False)
                                    End If
                                    If oObjectCheck.chkCustomer.Checked = True Then
                                        If oObjectCheck.txtCustomer_Id.Text = "" Then
                                            W_Language.W_MSG_Error("กรุณาป้อนข้อมูล  " & oObjectCheck.lblCustomer.Text & "ก่อนออกรายงาน")
                                            Exit Sub
                                        End If
                                    End If

                                ElseIf Control_Type = "UCSTARTDATE" Then
                                    Dim oObjectCheck As New ucStartDate
                                    oObjectCheck = CType(oControls(0), ucStartDate)
                                    Dim Control_Parameter As String = oPatameter.Control_Name_Parameter.ToUpper
                                    If Control_Parameter = "DTSTARTDATE" Then
                                        chkAdd = True
                                        ' The start date is always sent as a date-only string,
                                        ' with no checkbox and no validation.
                                        oStore_Proc_Paramerter.Parameter_Value = oObjectCheck.dtStartDate.Value.ToString("yyyy/MM/dd")
                                    End If
                                ElseIf Control_Type = "UCDATESTART_END" Then
                                    Dim oObjectCheck As New ucDateStart_End
                                    oObjectCheck = CType(oControls(0), ucDateStart_End)
                                    Dim Control_Parameter As String = oPatameter.Control_Name_Parameter.ToUpper
                                    If Control_Parameter = "DTSTARTDATE" Then
                                        chkAdd = True
                                        ' The start bound is pinned to the first second of the
                                        ' chosen day. The end bound below is pinned to 23:59:59,
                                        ' the last whole second of that day.
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oObjectCheck.chkDate.Checked, oObjectCheck.dtStartDate.Value.ToString("yyyy/MM/dd 00:00:00"), "")
                                    ElseIf Control_Parameter = "DTENDDATE" Then
                                        chkAdd = True
                                        ' When both pickers are on the same day, the bounds run
                                        ' from that day at 00:00:00 to the same day at 23:59:59. A
                                        ' range test on both bounds therefore covers every whole
                                        ' second of the day. Both bounds are empty strings when
                                        ' chkDate is unticked.
                                        oStore_Proc_Paramerter.Parameter_Value = IIf(oObjectCheck.chkDate.Checked, oObjectCheck.dtEndDate.Value.ToString("yyyy/MM/dd 23:59:59"), "")
                                    ElseIf Control_Parameter = "DTSTARTTOEND" Then
                                        chkAdd = True
                                        ' Display text of the range: two dd/MM/yyyy dates joined
                                        ' by a spaced hyphen. It is built whether or not chkDate
                                        ' is ticked, and it puts the day first, unlike the
                                        ' year-first bounds above.
                                        Dim str As String = oObjectCheck.dtStartDate.Value.ToString("dd/MM/yyyy") & " - " & oObjectCheck.dtEndDate.Value.ToString("dd/MM/yyyy")
                                        oStore_Proc_Paramerter.Parameter_Value = str
                                    End If
                                End If
                                '-------- Add Parameter On List ------------'
                                If chkAdd = True Then
                                    ' Only recognised parameters are appended, one
                                    ' Store_Proc_Parameter object per entry.
                                    oCollSotreProc_Paramerter.Add(oStore_Proc_Paramerter)
                                End If
                            End If
                        Next
                    End If
                Next
                ' Reached only after every configured control has passed its checks. The collected
                ' list goes to LoadReport with False as the first argument.
                LoadReport(False, oCollSotreProc_Paramerter)
            Else
                ' Without stored-procedure parameters, LoadReport gets True only when
                ' _isReport_Paramerter is False. Both calls pass the empty list.
                If _isReport_Paramerter = False Then
                    LoadReport(True, oCollSotreProc_Paramerter)
                Else
                    LoadReport(False, oCollSotreProc_Paramerter)
                End If
            End If

        Catch ex As Exception
            ' Any exception ends here, including a failed cast of a found control, a failed month
            ' conversion or an error raised inside LoadReport. Only its message is shown, and no
            ' report is loaded by this click.
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
