' Shows one of two reports in a viewer, chosen by Report_Id before the form loads. Report 0
' fetches a withdraw job's header and detail through Loading_Report_Withdraw by Document_Index,
' adds an optional logo image to the header and passes the company fields as report parameters.
' Report 1 shows the tag rows the caller put into _dtTag_PrintOut. The report document is kept in
' mRptDoc so that closing the form can detach it from the viewer and dispose it.
Imports System.Data.SqlClient
Imports System.IO
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared



Public Class frmReportWithdraw
    Private _Report_Id As Integer
    Private _Document_Index As String
    Private _dataTable As New DataTable
    Private _scalarOutput As String
    Private objReportQuery As New Loading_Report_Withdraw
    Private mDS As DataSet
    Private mRptDoc As CrystalDecisions.CrystalReports.Engine.ReportDocument
    Public ParameterRPT_1 As String = ""
    Public ParameterRPT_2 As String = ""
    Public ParameterSku As String = ""
    Public ParameterSkuDes As String = ""
    Public ParametercbCustomer As String = ""
    Public ParameterNumLocation As String = ""
    Public parameterWarehouse As String = ""
    Public paremeterRoom As String = ""
    Public parameterAge As String = ""
    Public ParameterCustomer As String = ""
    Public ParameterStore As String = ""
    Public ParameterRRoom As String = ""


    'Config Company

    Public Company_Name As String = ""
    ''' <summary>
    ''' These fields, with Company_Name, are set by the caller before the form loads, and only
    ''' report 0 uses them, as report parameters.
    ''' </summary>
    Public Address As String = ""
    Public Postcode As String = ""
    Public Tel As String = ""
    Public Fax As String = ""
    Public Mobile As String = ""
    Public Email As String = ""
    Public District As String = ""
    Public Province As String = ""
    Public Image_Path As String = ""
   

    ''' <summary>
    ''' Tag rows for report 1, filled by the caller before loading; the table is renamed and moved
    ''' into the report's DataSet.
    ''' </summary>
    Public _dtTag_PrintOut As New DataTable
   

    Private Sub frmReportWithdraw_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Any value other than 0 or 1 leaves the viewer without a report and raises no error.
            Select Case Me._Report_Id
                Case 0
                    Dim rptDoc = New rptWTH_Standard
                    mRptDoc = rptDoc
                    mDS = objReportQuery.Report_JobWithdraw(_Document_Index)
                    Dim Dt As DataTable = mDS.Tables(0)
                    ' The logo column is added to the header table on each load, and rows keep
                    ' DBNull in it unless a logo is read.
                    Dt.Columns.Add("pic", GetType(Byte()))
                    If Dt.Rows.Count > 0 Then
                        Dim strNewPic As String = ""
                        'set path logo ได้จาก config 
                        strNewPic = Application.StartupPath
                        If Image_Path.Trim <> "" Then
                            ' Only the first header row gets the logo, read from a .bmp beside the
                            ' program; for example, Image_Path "logo" loads StartupPath\logo.bmp.
                            ' A missing file throws, which the Catch below turns into a message
                            ' box and no report.
                            Dt.Rows(0)("pic") = ConvertFilePathToByte(Application.StartupPath & "\" & Image_Path & ".bmp")
                        End If

                    End If
                    ' The data source is set after the logo bytes are in place, so the report sees
                    ' them.
                    rptDoc.SetDataSource(mDS)

                    ' Each name must match a parameter defined in the report layout.
                    rptDoc.SetParameterValue("NameCompany", Me.Company_Name.ToString)
                    rptDoc.SetParameterValue("Add", Me.Address.ToString)
                    rptDoc.SetParameterValue("Postc", Me.Postcode.ToString)
                    rptDoc.SetParameterValue("Tellephon", Me.Tel.ToString)
                    rptDoc.SetParameterValue("Faxx", Me.Fax.ToString)
                    rptDoc.SetParameterValue("Mobil", Me.Mobile.ToString)
                    rptDoc.SetParameterValue("Emai", Me.Email.ToString)
                    rptDoc.SetParameterValue("Distric", Me.District.ToString)
                    rptDoc.SetParameterValue("Provinc", Me.Province.ToString)
                    CrystalReportViewer1.ReportSource = rptDoc
                    CrystalReportViewer1.Refresh()
                Case 1
                    Dim rptDoc As New rptTagOut_CALNETIX
                    mRptDoc = rptDoc
                    mDS = objReportQuery.Report_TagOut(Me._dtTag_PrintOut)
                    rptDoc.SetDataSource(mDS)
                    CrystalReportViewer1.ReportSource = rptDoc
                    CrystalReportViewer1.Refresh()
            End Select


        Catch ex As Exception
            ' Errors from the query, the file read or the report are only shown as a message, and
            ' the form stays open.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub frmReportWithdraw_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The viewer is detached first so it no longer refers to the document being disposed.
        CrystalReportViewer1.ReportSource = Nothing
        If mRptDoc IsNot Nothing Then
            mRptDoc.Dispose()
            mRptDoc = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Stored as an Integer, so a value set here must be numeric text or the conversion throws;
    ''' reading returns the number as text.
    ''' </summary>
    Property Report_Id() As String
        Get
            Return Me._Report_Id
        End Get
        Set(ByVal Value As String)
            Me._Report_Id = Value
        End Set
    End Property
    Property Document_Index() As String
        Get
            Return Me._Document_Index
        End Get
        Set(ByVal Value As String)
            Me._Document_Index = Value
        End Set
    End Property

    ReadOnly Property DataTable() As DataTable
        Get
            Return Me._dataTable
        End Get
    End Property

    ReadOnly Property ScalarOutput() As String
        Get
            Return Me._scalarOutput
        End Get
    End Property
    ''' <summary>
    ''' Reads the whole file into a byte array; FileMode.Open throws if the file does not exist, and
    ''' the exception reaches the caller.
    ''' </summary>
    Public Function ConvertFilePathToByte(ByVal pstrPath As String) As Byte()
        Dim stream As New FileStream(pstrPath, FileMode.Open, FileAccess.Read)
        Dim br As BinaryReader
        Dim intLength As Integer = Convert.ToInt32(stream.Length)
        br = New BinaryReader(stream)
        Dim bytPic(intLength) As Byte
        Try

            bytPic = br.ReadBytes(CInt(br.BaseStream.Length))
            stream.Close()
            br.Close()

            Return bytPic
        Catch ex As Exception

            Throw (ex)

        End Try
    End Function


End Class
