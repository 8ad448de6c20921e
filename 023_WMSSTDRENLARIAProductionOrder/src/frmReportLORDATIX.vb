''' <summary>
''' A report form that holds caller-set parameters, company details, a report id, a tag number and a
''' report name in public fields and properties. Loading_Report_LORDATIX, declared alongside,
''' fetches rows from VIEW_RPT_LORDATIX_PALLET_TAG for one tag index, using the inherited SQL Server
''' connection and adapter. ConvertFilePathToByte turns a file into the byte array used for image
''' columns.
''' </summary>
Public Class frmReportLORDATIX
    Dim objReportQuery As New Loading_Report_LORDATIX
    Dim mDS As DataSet
    Public ParameterRPT_1 As String = ""
    Public ParameterRPT_2 As String = ""
    Public ParameterSku As String = ""
    Public ParameterSkuDes As String = ""
    Public ParametercbCustomer As String = ""
    Public ParameterNumLocation As String = ""
    Public parameterWarehouse As String = ""
    Public paremeterRoom As String = ""
    Public parameterAge As String = "" 'รบกวนตัวแปรอายุ 1 ตัว
    Public ParameterCustomer As String = ""
    Public ParameterStore As String = ""
    Public ParameterRRoom As String = ""
    Public Company_Name As String = ""
    Public Address As String = ""
    Public Postcode As String = ""
    Public Tel As String = ""
    Public Fax As String = ""
    Public Mobile As String = ""
    Public Email As String = ""
    Public District As String = ""
    Public Province As String = ""
    Public Image_Path As String = "" 'Image_Path

#Region "  --- Report Properties --- "

#Region "Private Variables"
    Private _Report_Id As Integer
    Private _Document_Index As String
    Private _TAG_NO As String
    Private _Report_Name As String
#End Region


    ''' <summary>
    ''' Exposed as String but stored in an Integer field, so values are converted on each get and
    ''' set. Setting "5" stores 5 and reads back as "5". Setting "A" throws InvalidCastException.
    ''' </summary>
    Public Property Report_Id() As String
        Get
            Return _Report_Id
        End Get
        Set(ByVal Value As String)
            _Report_Id = Value
        End Set
    End Property

    Public Property Document_Index() As String
        Get
            Return _Document_Index
        End Get
        Set(ByVal Value As String)
            _Document_Index = Value
        End Set
    End Property

    Public Property TAG_NO() As String
        Get
            Return _TAG_NO
        End Get
        Set(ByVal Value As String)
            _TAG_NO = Value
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

    Private Sub frmReportLORDATIX_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Public Function ConvertFilePathToByte(ByVal pstrPath As String) As Byte()
        ' Opened with FileAccess.Read, so files the process may only read can still be loaded. A
        ' missing path still throws.
        Dim fs As New System.IO.FileStream(pstrPath, IO.FileMode.Open, IO.FileAccess.Read)
        Dim picSize As Integer = Convert.ToInt32(fs.Length)
        Dim br As New System.IO.BinaryReader(fs)
        Dim picBin As Byte() = New Byte(picSize) {}
        Try
            ' Reads the whole stream in one call. The array returned is exactly the file length.
            picBin = br.ReadBytes(br.BaseStream.Length)
            fs.Close()
            br.Close()
            Return picBin
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class


''' <summary>
''' Runs the pallet-tag query. It relies on the inherited connectDB, disconnectDB, SQLServerCommand,
''' DataAdapter and DS members.
''' </summary>
Public Class Loading_Report_LORDATIX
    Inherits WMS_STD_Formula.DBType_SQLServer

    ''' <summary>
    ''' The argument is matched against the view's TAG_Index column, despite its parameter name.
    ''' </summary>
    Function TagBarcode_LORDATIX(ByVal Document_Index As String) As DataSet

        Dim strQuery As String = ""
        connectDB()

        Try
            strQuery = " SELECT  * "
            strQuery &= " FROM VIEW_RPT_LORDATIX_PALLET_TAG "
            strQuery &= " WHERE  TAG_Index=@Document_Index "
            strQuery &= " "
            With SQLServerCommand
                .Connection = Connection
                .CommandText = strQuery
                ' The inherited command may still hold parameters from an earlier call, so they
                ' are cleared before adding this one.
                .Parameters.Clear()
                ' Nothing is turned into an empty string, so the parameter is always supplied.
                .Parameters.AddWithValue("@Document_Index", If(Document_Index, ""))
            End With
            DataAdapter.SelectCommand = SQLServerCommand
            ' The DataSet and table names are fixed here. A report bound to this data must use
            ' dsPALLET_TAG and VIEW_RPT_LORDATIX_PALLET_TAG.
            DS = New DataSet("dsPALLET_TAG")
            DataAdapter.Fill(DS, "VIEW_RPT_LORDATIX_PALLET_TAG")

            Return DS

        Catch ex As Exception
            Throw ex
        Finally
            ' Runs after both a return and a rethrow, so the connection opened above is always
            ' closed.
            disconnectDB()
        End Try

    End Function

End Class
