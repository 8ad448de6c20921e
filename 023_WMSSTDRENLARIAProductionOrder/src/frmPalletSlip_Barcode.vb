''' <summary>
''' Prints a tag's barcode report on load and then closes itself. Loading_BarcodeReport supplies the
''' rows of VIEW_LORDATIX_TAG_BARCODE matching TagNo. Those rows and Report_Name go to
''' config_Report, which builds the Crystal document. The document is bound to the viewer and one
''' copy is sent to the system default printer. TagNo and Report_Name must be set before the form is
''' shown. Any failure is shown in a message box and leaves the form open.
''' </summary>
Public Class frmPalletSlip_Barcode
    Dim DS As DataSet
    Dim objReportQuery As New Loading_BarcodeReport
    ''' <summary>
    ''' Public so callers can reach the printed document. Load replaces the instance created here.
    ''' </summary>
    Public oCrystal As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Private oconfig_Report As New WMS_STD_Master.config_Report
#Region "  --- Report Properties --- "

#Region "Private Variables"

    Private _TagNo As String

    Private _Report_Name As String = ""

#End Region


    Public Property TagNo() As String
        Get
            Return _TagNo
        End Get
        Set(ByVal Value As String)
            _TagNo = Value
        End Set
    End Property


    Public Property Report_Name() As String
        Get
            Return _Report_Name
        End Get
        Set(ByVal Value As String)
            _Report_Name = Value
        End Set
    End Property

#End Region

    Private Sub frmPalletSlip_Barcode_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Uses the barcode variant of the query, whose DataSet is named dsPalletslip_barcode.
            DS = objReportQuery.Report_TAGbarcode(TagNo)

            oCrystal = oconfig_Report.GetReportInfo(Report_Name, DS)
            CrystalReportViewer1.ReportSource = oCrystal
            Dim _printerName As String
            Dim objPrintDocument As New Drawing.Printing.PrintDocument()

            ' A new PrintDocument's settings point at the system default printer, so that is where
            ' the report is printed.
            _printerName = objPrintDocument.PrinterSettings.PrinterName
            oCrystal.PrintOptions.PrinterName = _printerName
            ' Prints one uncollated copy. Start and end pages of 0 print every page.
            oCrystal.PrintToPrinter(1, False, 0, 0)
            ' Reached only after printing succeeds, so on error the form stays open behind the
            ' message box.
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Reads a file's full contents into a byte array. A missing file throws because of
    ''' FileMode.Open, and the exception goes back to the caller.
    ''' </summary>
    Public Function ConvertFilePathToByte(ByVal pstrPath As String) As Byte()
        Dim fs As New System.IO.FileStream(pstrPath, IO.FileMode.Open)
        Dim picSize As Integer = Convert.ToInt32(fs.Length)
        Dim br As New System.IO.BinaryReader(fs)
        Dim picBin As Byte() = New Byte(picSize) {}
        Try
            picBin = br.ReadBytes(br.BaseStream.Length)
            fs.Close()
            br.Close()
            Return picBin
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The parameter has no declared type, so it arrives as Object and is bound late by FileInfo
    ''' and File.Delete.
    ''' </summary>
    Sub DelFile(ByVal filebarcode)

        Dim myFile As New System.IO.FileInfo(filebarcode)
        ' The Exists check makes a call with an already-removed file do nothing.
        If myFile.Exists Then
            System.IO.File.Delete(filebarcode)
        End If
    End Sub

End Class

    ''' <summary>
    ''' Builds the tag barcode DataSets. It uses the connection, shared command, adapter and DS
    ''' members inherited from DBType_SQLServer.
    ''' </summary>
    Public Class Loading_BarcodeReport
        Inherits WMS_STD_Formula.DBType_SQLServer
        Private _dataTable As New DataTable
        Private _scalarOutput As String

        Public ReadOnly Property DataTable() As Data.DataTable
            Get
                Return _dataTable
            End Get
        End Property

        Public ReadOnly Property ScalarOutput() As String
            Get
                Return _scalarOutput
            End Get
        End Property

        ''' <summary>
        ''' Runs the same query as Report_TAGbarcode; only the DataSet and table names differ. A
        ''' report bound to this data must expect dsPalletTag and
        ''' VIEW_WINDOW_RALBETEC_RM_PRINT_PALLET_TAG.
        ''' </summary>
        Public Function Report_TAG(ByVal TagNo As String) As DataSet
            Dim strQuery As String = ""
            ' Connects before the Try, so a failed connect throws before the Finally's disconnect
            ' is set up.
            connectDB()

            Try
                strQuery = "   SELECT    * "
                strQuery += "  FROM      VIEW_LORDATIX_TAG_BARCODE "
                strQuery += " where  (TAG_No = @TagNo)"
                With SQLServerCommand
                    .Connection = Connection
                    .CommandText = strQuery
                    ' The command object is inherited and shared, so parameters from an earlier
                    ' query are cleared first.
                    .Parameters.Clear()
                    ' A Nothing tag becomes an empty string, so the parameter always has a value
                    ' and only rows whose TAG_No is empty match.
                    .Parameters.AddWithValue("@TagNo", If(TagNo, ""))
                End With
                DataAdapter.SelectCommand = SQLServerCommand
                DS = New DataSet("dsPalletTag")
                DataAdapter.Fill(DS, "VIEW_WINDOW_RALBETEC_RM_PRINT_PALLET_TAG")

                Return DS

            Catch ex As Exception
                Throw ex
            Finally
                ' Closes the connection on both the success path and the rethrow path.
                disconnectDB()
            End Try

        End Function

        ''' <summary>
        ''' Same query as Report_TAG. Its DataSet is named dsPalletslip_barcode and its table
        ''' VIEW_LORDATIX_TAG_BARCODE, which is what frmPalletSlip_Barcode passes on to
        ''' config_Report.
        ''' </summary>
        Public Function Report_TAGbarcode(ByVal TagNo As String) As DataSet
            Dim strQuery As String = ""
            connectDB()

            Try
                strQuery = "   SELECT    * "
                strQuery += "  FROM      VIEW_LORDATIX_TAG_BARCODE "
                strQuery += " where  (TAG_No = @TagNo)"
                With SQLServerCommand
                    .Connection = Connection
                    .CommandText = strQuery
                    .Parameters.Clear()
                    .Parameters.AddWithValue("@TagNo", If(TagNo, ""))
                End With
                DataAdapter.SelectCommand = SQLServerCommand
                DS = New DataSet("dsPalletslip_barcode")
                ' The table takes the view's name. A report bound to this DataSet must use this
                ' name to find its rows.
                DataAdapter.Fill(DS, "VIEW_LORDATIX_TAG_BARCODE")

                Return DS

            Catch ex As Exception
                Throw ex
            Finally
                disconnectDB()
            End Try

        End Function

    End Class
