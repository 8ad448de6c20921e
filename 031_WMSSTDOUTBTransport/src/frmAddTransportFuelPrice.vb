' Lets the user add a fuel-price band, given as a start and end price (SaveType 0), or edit one
' picked by TransportFuelPriceGap_Index (SaveType 1). The caller must set both before the form
' loads. On load, add mode proposes the next start as the highest saved end plus 0.01 and locks
' that box, while edit mode fills both boxes from the chosen row. Saving checks that both values
' are numbers and ordered, then asks CheckMinMaxRange whether the band overlaps a saved one. Only
' then does SaveTransportFuelPriceGap insert or update.
Imports WMS_STD_Master.W_Language
Imports WMS_STD_OUTB_Transport_Datalayer.ms_TransportFuelPrice

Public Class frmAddTransportFuelPrice
    ''' <summary>
    ''' Holds the scalar text from getMaxPriceEnd, which both load and save turn into the proposed
    ''' next start price.
    ''' </summary>
    Dim PriceStart_Load As String
    ''' <summary>
    ''' Read by load, CheckMinMaxRange and save, so it must not change while the form is open.
    ''' </summary>
    Public SaveType As Integer = 0

    ''' <summary>
    ''' Filled at load and refilled by each CheckMinMaxRange call; the save routine uses its own
    ''' local table instead.
    ''' </summary>
    Dim odtTransportFuelPriceData As New DataTable


    ''' <summary>
    ''' Used only by CheckMinMaxRange, because load and save each build their own local object with
    ''' the same name.
    ''' </summary>
    Dim objms_TransportFuelPrice As New WMS_STD_OUTB_Transport_Datalayer.ms_TransportFuelPrice(enuOperation_Type.Insert)

    Dim _TransportFuelPriceGap_Index As String
    ''' <summary>
    ''' In edit mode this selects the row to load, keeps that row out of the overlap check and picks
    ''' the row to update.
    ''' </summary>
    Public Property TransportFuelPriceGap_Index() As String
        Get
            Return _TransportFuelPriceGap_Index
        End Get
        Set(ByVal value As String)
            _TransportFuelPriceGap_Index = value
        End Set
    End Property

    Private Sub frmAddTransportFuelPrice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            Dim objms_TransportFuelPrice As New WMS_STD_OUTB_Transport_Datalayer.ms_TransportFuelPrice(enuOperation_Type.Insert)

            Dim PriceGap As Double = 0
            Select Case SaveType
                Case 0
                    odtTransportFuelPriceData = objms_TransportFuelPrice.SelectDataMinMax("")

                    ' With no saved rows the start box stays empty and editable, so the first band
                    ' can begin at any price.
                    If odtTransportFuelPriceData.Rows.Count > 0 Then

                        objms_TransportFuelPrice.getMaxPriceEnd()
                        PriceStart_Load = objms_TransportFuelPrice.Scarlar_Output

                        If PriceStart_Load <> "" Then
                            ' Relies on implicit string-to-Double conversion: a scalar of "35"
                            ' gives 35.01, so the new band starts just past the last one and
                            ' passes the overlap check.
                            PriceGap = PriceStart_Load + 0.01
                            txtPriceStart.Text = PriceGap
                            ' Locking the start keeps bands added in this mode back to back, and
                            ' the white background keeps the box looking normal.
                            txtPriceStart.ReadOnly = True
                            txtPriceStart.BackColor = Color.White
                        End If

                    End If
                Case 1
                    odtTransportFuelPriceData = objms_TransportFuelPrice.SelectDataMinMax(_TransportFuelPriceGap_Index)
                    ' Only the first returned row is used to fill the boxes.
                    If odtTransportFuelPriceData.Rows.Count > 0 Then

                        Dim row As DataRow = odtTransportFuelPriceData.Rows(0)

                        txtPriceStart.Text = row("Price_Start")
                        txtPriceEnd.Text = row("Price_End")

                        row = Nothing
                    End If

            End Select

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Errors are rethrown to btnSave_Click, which shows them. After a successful add the form
    ''' stays open, ready for the next band.
    ''' </summary>
    Sub SaveTransportFuelPriceGap(ByVal Price_Start As Double, ByVal Price_End As Double)
        Try

            Dim objms_TransportFuelPrice As New WMS_STD_OUTB_Transport_Datalayer.ms_TransportFuelPrice(enuOperation_Type.Insert)

            Dim odtTransportFuelPriceData As New DataTable

            Dim PriceGap As Double = 0
            Select Case SaveType
                Case 0

                    objms_TransportFuelPrice.Price_Start = Price_Start
                    objms_TransportFuelPrice.Price_End = Price_End

                    Dim RetBoolean As Boolean = objms_TransportFuelPrice.InsertTransportFuelGap_Master

                    If RetBoolean = True Then

                        W_MSG_Information("บันทึกข้อมูลเรียบร้อย")

                        ' Reading the maximum again includes the band just inserted, so the next
                        ' proposal follows it.
                        objms_TransportFuelPrice.getMaxPriceEnd()

                        PriceStart_Load = objms_TransportFuelPrice.Scarlar_Output

                        If PriceStart_Load <> "" Then
                            PriceGap = PriceStart_Load + 0.01
                            txtPriceStart.Text = PriceGap
                            txtPriceStart.ReadOnly = True
                            txtPriceStart.BackColor = Color.White

                            txtPriceEnd.Text = ""
                        End If

                    End If
                Case 1
                    objms_TransportFuelPrice.TransportFuelPriceGap_Index = TransportFuelPriceGap_Index

                    ' Edit mode sends the trimmed box text rather than the Price_Start and
                    ' Price_End parameters.
                    Dim RetBoolean As Boolean = objms_TransportFuelPrice.UpdateInsertTransportFuelGap(txtPriceStart.Text.Trim, txtPriceEnd.Text.Trim)

                    If RetBoolean = True Then

                        W_MSG_Information("บันทึกข้อมูลเรียบร้อย")

                        ' Edit mode never locks the start box, so both boxes are simply cleared.
                        txtPriceStart.Text = ""
                        txtPriceEnd.Text = ""
                    End If
            End Select
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the band clashes and must be rejected, and False when it does not. The
    ''' rows are reloaded on every call, so bands saved since load are included.
    ''' </summary>
    Function CheckMinMaxRange(ByVal PriceStart As Double, ByVal PriceEnd As Double) As Boolean
        odtTransportFuelPriceData = objms_TransportFuelPrice.SelectDataMinMax("")

        Dim isStatus_Return As String = ""
        Dim PriceStart_Table As Double = 0
        Dim PriceEnd_Table As Double = 0
        Try
            ' With no rows the loop is skipped and the result is False.
            For LCount As Integer = 0 To odtTransportFuelPriceData.Rows.Count - 1

                'ส่งเงื่อนไขเพื่อส่งค่ากลับไปแจ้งขึ้น Form 
                PriceStart_Table = 0
                PriceEnd_Table = 0
                PriceStart_Table = odtTransportFuelPriceData.Rows(LCount)("Price_Start")
                PriceEnd_Table = odtTransportFuelPriceData.Rows(LCount)("Price_End")

                ' A band clashes when it shares any price with a saved row. For example,
                ' against a saved band of 30–35, 25–34 and 31–40 are rejected and
                ' 35.01–40 passes. In edit mode the band being edited is not compared with itself.
                If Not (SaveType = 1 AndAlso odtTransportFuelPriceData.Rows(LCount)("TransportFuelPriceGap_Index").ToString = _TransportFuelPriceGap_Index) AndAlso PriceStart <= PriceEnd_Table AndAlso PriceEnd >= PriceStart_Table Then
                    Return True
                End If

            Next
            Return False
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Close()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The checks run in order (start given and numeric, end given and numeric, start not above
    ''' end, no overlap). Each failure shows a message and exits without saving.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try

            Dim RetBoolean As Boolean = False

            If txtPriceStart.Text.Trim = "" Then
                W_MSG_Information("กรุณาป้อนราคาเริ่มต้น")
                txtPriceStart.Focus()
                Exit Sub
            Else
                If IsNumeric(txtPriceStart.Text.Trim) = False Then
                    W_MSG_Information("ราคาเริ่มต้นต้องป้อนเฉพาะตัวเลขเท่านั้น")
                    txtPriceStart.Text = ""
                    txtPriceStart.Focus()
                    Exit Sub
                End If
            End If

            If txtPriceEnd.Text.Trim = "" Then
                W_MSG_Information("กรุณาป้อนราคาสิ้นสุด")
                txtPriceEnd.Focus()
                Exit Sub
            Else
                If IsNumeric(txtPriceEnd.Text.Trim) = False Then
                    W_MSG_Information("ราคาสิ้นสุดป้อนเฉพาะตัวเลขเท่านั้น")
                    txtPriceEnd.Text = ""
                    txtPriceEnd.Focus()
                    Exit Sub
                End If
            End If

            ' Equal values pass, so 30 to 30 is accepted as a single-price band.
            If CDbl(txtPriceStart.Text.Trim) > CDbl(txtPriceEnd.Text.Trim) Then
                W_MSG_Information("กรุณาตรวจสอบราคาเริ่มต้นมากกว่าราคาสิ้นสุด")
                txtPriceEnd.Focus()
                Exit Sub
            End If

            ' The trimmed text is converted implicitly to the Double parameters, and the IsNumeric
            ' checks above make that conversion succeed.
            RetBoolean = CheckMinMaxRange(txtPriceStart.Text.Trim, txtPriceEnd.Text.Trim)

            If RetBoolean = True Then
                W_MSG_Information("ไม่สามารถกำหนดช่วงราคาได้")
                Exit Sub
            End If

            SaveTransportFuelPriceGap(txtPriceStart.Text.Trim, txtPriceEnd.Text.Trim)

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
