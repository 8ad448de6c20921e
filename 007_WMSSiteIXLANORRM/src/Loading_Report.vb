' Builds Crystal Reports documents for outbound and transport printouts, and the report name
' decides how the data is gathered. Simple printouts pass the name and condition straight to
' config_Report. Transport manifests first fetch rows through Loading_Report_Customize, add
' barcode image columns read from bitmap files in the startup folder, and then bind the filled
' DataSet to the report. Callers construct the object with a name and condition, set the document
' and parameter properties the chosen report needs, then call LoadReport.
Imports System.Data
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports WMS_STD_Formula
Imports WMS_STD_OUTB_Report
Public Class Loading_Report
    Inherits DBType_SQLServer
    ''' <summary>
    ''' This DataSet is used in both directions: TRANSPORT_PRINTOUT stores its fetched data here,
    ''' while TRANSPORT_FUELPRICE reads it, so for that report the caller must assign mDS before
    ''' LoadReport.
    ''' </summary>
    Dim _mDS As DataSet

    Private _Report_Name As String
    Private _Report_Condition As String
    ''' <summary>
    ''' Document_Index is the key passed to the manifest queries, whereas Document_No names the
    ''' barcode bitmap file read from the startup folder.
    ''' </summary>
    Private _Document_Index As String = ""
    Private _Document_No As String = ""
    ''' <summary>
    ''' LoadReport reads ParameterValue1 as the bDate parameter of RPTSTOCKDAILY and ParameterValue2
    ''' as the manifest index for the driver lookup.
    ''' </summary>
    Private _ParameterValue1 As String = ""
    Private _ParameterValue2 As String = ""
    Private _ParameterValue3 As String = ""
    Private _ParameterValue4 As String = ""
    Private _ParameterValue5 As String = ""

    Public Property mDS() As System.Data.DataSet
        Get
            Return _mDS
        End Get
        Set(ByVal Value As System.Data.DataSet)
            _mDS = Value
        End Set
    End Property
    Public Property Report_Name() As String
        Get
            Return _Report_Name
        End Get
        Set(ByVal value As String)
            _Report_Name = value
        End Set
    End Property
    Public Property Report_Condition() As String
        Get
            Return _Report_Condition
        End Get
        Set(ByVal value As String)
            _Report_Condition = value
        End Set
    End Property
    Public Property Document_No() As String
        Get
            Return _Document_No
        End Get
        Set(ByVal value As String)
            _Document_No = value
        End Set
    End Property
    Public Property Document_Index() As String
        Get
            Return _Document_Index
        End Get
        Set(ByVal value As String)
            _Document_Index = value
        End Set
    End Property
    Public Property ParameterValue1() As String
        Get
            Return _ParameterValue1
        End Get
        Set(ByVal Value As String)
            _ParameterValue1 = Value
        End Set
    End Property
    Public Property ParameterValue2() As String
        Get
            Return _ParameterValue2
        End Get
        Set(ByVal Value As String)
            _ParameterValue2 = Value
        End Set
    End Property
    Public Property ParameterValue3() As String
        Get
            Return _ParameterValue3
        End Get
        Set(ByVal Value As String)
            _ParameterValue3 = Value
        End Set
    End Property
    Public Property ParameterValue4() As String
        Get
            Return _ParameterValue4
        End Get
        Set(ByVal Value As String)
            _ParameterValue4 = Value
        End Set
    End Property
    Public Property ParameterValue5() As String
        Get
            Return _ParameterValue5
        End Get
        Set(ByVal Value As String)
            _ParameterValue5 = Value
        End Set
    End Property

    Public Sub New(ByVal Report_Name As String, ByVal Report_Condition As String)
        '-- declare report name and where condition  
        _Report_Name = Report_Name
        _Report_Condition = Report_Condition
    End Sub

    ''' <summary>
    ''' Matches the upper-cased name against fixed cases; a name matching none returns the new,
    ''' empty ReportDocument created below. Exceptions are rethrown to the caller.
    ''' </summary>
    Public Function LoadReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Try
            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            Dim Configuration As New config_Report
            Select Case _Report_Name.ToUpper
                Case "SO_PRINTOUT", "RESERVE_PRINTOUT", "WTH_PRINTOUTROUTE", "WTH_PRINTOUTSO", "WTH_PRINTOUT", "WTH_PRINTOUTSO1", "DELIVERYNOTE_PRINTOUT", "TO_PRINTOUT", "ORD_PRINTOUT", "RECEIPT_PRINTOUT", "ORD_PRINTOUTPUTAWAY", "TRANSPORTSO_ROUTE"
                    ' These reports are built entirely by config_Report from the name and the
                    ' condition string.
                    rpt = Configuration.GetReportInfo(_Report_Name, _Report_Condition)
                Case "TRANSPORTMANIFEST_PRINTOUT"
                    Dim DsTransportManifest As New DataSet()
                    Dim clsgenTransportManifestBarcode As New Barcode
                    Dim clsLoading_Report_Customize As New Loading_Report_Customize
                    ' The bitmap read below is expected at StartupPath\<Document_No>.bmp, so the
                    ' barcode is generated before that file is opened.
                    clsgenTransportManifestBarcode.GenBarcode(_Document_No)
                    DsTransportManifest = clsLoading_Report_Customize.GetTransportManifest_PrintOut(_Document_Index)
                    Dim dt_Temp As DataTable
                    dt_Temp = DsTransportManifest.Tables(0)
                    ' Byte-array columns let the report show the images as pictures; only the
                    ' first row gets the manifest barcode.
                    dt_Temp.Columns.Add("Pic_TransportManifest_Barcode", GetType(System.Byte()))
                    dt_Temp.Columns.Add("Pic_SO_Barcode", GetType(System.Byte()))
                    If dt_Temp.Rows.Count > 0 Then
                        dt_Temp.Rows(0).Item("Pic_TransportManifest_Barcode") = ConvertFilePathToByte(Application.StartupPath & "\" & _Document_No & ".bmp")
                    End If
                    If dt_Temp.Rows.Count > 0 Then
                        For i As Integer = 0 To dt_Temp.Rows.Count - 1
                            clsgenTransportManifestBarcode.GenBarcode(CStr(dt_Temp.Rows(i).Item("SalesOrder_No")))
                            ' Characters not allowed in Windows file names are stripped to build
                            ' the bitmap path, so sales order "SO/001" is read from SO001.bmp;
                            ' each row gets its own order barcode.
                            dt_Temp.Rows(i).Item("Pic_SO_Barcode") = ConvertFilePathToByte(Application.StartupPath & "\" & dt_Temp.Rows(i).Item("SalesOrder_No").ToString().Replace("/", "").Replace(":", "").Replace("*", "").Replace("?", "").Replace("<", "").Replace(">", "").Replace("|", "") _
                                                  & ".bmp")
                        Next
                    End If
                    Dim TransportManifest_CodeDriver1 As String = ""
                    Dim TransportManifest_CodeDriver2 As String = ""
                    Dim TransportManifest_CodeDriver3 As String = ""
                    Dim dtTMD As DataTable
                    Dim clsTransportManifest_Customize As New Loading_Report_Customize
                    ' Reads the sub-drivers (flag 1) of the manifest held in ParameterValue2, not
                    ' Document_Index; the rows come back ordered by seq.
                    clsTransportManifest_Customize.getTransportManifest_Driver(_ParameterValue2, 1)
                    dtTMD = clsTransportManifest_Customize.GetDataTable
                    If dtTMD.Rows.Count > 0 Then
                        ' Only the first two drivers reach the report: one row fills name 1, two
                        ' or more rows fill names 1 and 2, and any further rows are ignored. With
                        ' no rows both parameters stay empty strings.
                        Select Case dtTMD.Rows.Count - 1
                            Case 0
                                TransportManifest_CodeDriver1 = CStr(dtTMD.Rows(0).Item("Driver_name"))
                            Case 1
                                TransportManifest_CodeDriver1 = CStr(dtTMD.Rows(0).Item("Driver_name"))
                                TransportManifest_CodeDriver2 = CStr(dtTMD.Rows(1).Item("Driver_name"))
                            Case 2
                                TransportManifest_CodeDriver1 = CStr(dtTMD.Rows(0).Item("Driver_name"))
                                TransportManifest_CodeDriver2 = CStr(dtTMD.Rows(1).Item("Driver_name"))
                            Case Else
                                TransportManifest_CodeDriver1 = CStr(dtTMD.Rows(0).Item("Driver_name"))
                                TransportManifest_CodeDriver2 = CStr(dtTMD.Rows(1).Item("Driver_name"))
                        End Select
                    End If
                    ' The DataSet bound here carries the two added image columns, and the driver
                    ' parameters are set only after binding.
                    rpt = Configuration.GetReportInfo(Report_Name, DsTransportManifest)
                    rpt.SetParameterValue("SubDriver_Name1", TransportManifest_CodeDriver1.ToString)
                    rpt.SetParameterValue("SubDriver_Name2", TransportManifest_CodeDriver2.ToString)

                Case "TRANSPORT_PRINTOUT"
                    Dim clsgen_Barcode As New WMS_STD_INB_Barcode.Barcode
                    clsgen_Barcode.GenBarcode(_Document_No)

                    Dim clsLoading_Report_Customize As New Loading_Report_Customize
                    ' The result is kept in mDS so the caller can read the same data afterwards.
                    mDS = clsLoading_Report_Customize.Report_TransportManifest_PRINTOUT(_Document_Index)
                    Dim dtReceipt As DataTable
                    dtReceipt = mDS.Tables(0)
                    dtReceipt.Columns.Add("Pic", GetType(System.Byte()))
                    dtReceipt.Columns.Add("sumVolume", GetType(System.Double))
                    If dtReceipt.Rows.Count > 0 Then
                        dtReceipt.Rows(0).Item("Pic") = ConvertFilePathToByte(Application.StartupPath & "\" & _Document_No & ".bmp")
                        ' Compute totals Volume over every row, but the sum and the barcode are
                        ' stored on row 0 only; volumes 1.5 and 2.5 put 4 in row 0 and leave later
                        ' rows null.
                        dtReceipt.Rows(0).Item("sumVolume") = dtReceipt.Compute("sum(Volume)", "")
                    End If
                    rpt = Configuration.GetReportInfo(Report_Name, mDS)
                Case "TRANSPORT_FUELPRICE"
                    Dim clsLoading_Report_Customize As New Loading_Report_Customize
                    ' Binds whatever DataSet the caller put in mDS; no query is run here.
                    rpt = Configuration.GetReportInfo(Report_Name, mDS)
                Case "RPTSTOCKDAILY"
                    rpt = Configuration.GetReportInfo(_Report_Name, _Report_Condition)
                    ' The bDate value is passed through as text, without formatting.
                    rpt.SetParameterValue("bDate", _ParameterValue1)
            End Select
            LoadReport = rpt
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Reads the whole file into memory; FileMode.Open makes a missing bitmap throw, and LoadReport
    ''' passes that on to its caller.
    ''' </summary>
    Public Function ConvertFilePathToByte(ByVal pstrPath As String) As Byte()
        Dim objFileStream As New System.IO.FileStream(pstrPath, System.IO.FileMode.Open)
        Dim binLength As Integer = System.Convert.ToInt32(objFileStream.Length)
        Dim binReader As System.IO.BinaryReader = New System.IO.BinaryReader(objFileStream)
        Dim arrByte As Byte() = New [Byte](binLength) {}
        Try
            ' ReadBytes returns an array sized to the stream length, which replaces the one
            ' allocated above.
            arrByte = binReader.ReadBytes(CType(binReader.BaseStream.Length, Integer))
            objFileStream.Close()
            binReader.Close()
            Return arrByte

        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
