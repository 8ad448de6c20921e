' Holds one ms_CustomerTransportKPI row in private fields behind plain properties, and moves rows
' between them and SQL Server through the inherited DBType_SQLServer members. The two readers
' build a SELECT text, pass it in through SetSQLString, connect, run EXEC_DataAdapter and copy
' GetDataTable into the DataTable property; they never copy row values back into the fields.
' Insert and Update go the other way: they clear SQLServerCommand's parameters, refill them from
' the fields, set the SQL text, command type and execution kind, connect and run EXEC_Command.
' Each method closes the connection in its Finally block and passes any exception on to its
' caller. All calls on one object share the fields, the command and _dataTable, so each call
' replaces what the previous one left there.
Imports System.Data.SqlClient
Imports WMS_STD_Formula


''' <summary>
''' Data access for ms_CustomerTransportKPI, one row per record, keyed by
''' CustomerTransportKPI_Index. Callers fill the properties, then call Insert or Update. The two
''' readers leave out rows with status_id -1, which is how Delete hides a row. Connection and
''' command handling come from DBType_SQLServer.
''' </summary>
Public Class ms_CustomerTransportKPI
    Inherits DBType_SQLServer

    ' กำหนดคุณสมบัตติว้าเพื่อส่งข้อมูลออก
    Private _dataTable As DataTable = New DataTable
    Private _scalarOutput As String

    ''' <summary>
    ''' Holds the result of the last read. Before any call it is an empty table with no columns, and
    ''' after a successful read it holds the fetched rows. A failed read leaves Nothing, and Insert,
    ''' Update and Delete also set it to Nothing, so check for Nothing before using it after
    ''' anything other than a successful read.
    ''' </summary>
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

    ' โครงสร้างฐานข้อมูล
    Private _CustomerTransportKPI_Index As String = ""
    ''' <summary>
    ''' String fields start as empty strings, so a property that is never set sends an empty string,
    ''' not NULL. If a caller assigns Nothing instead, the parameter's Value is Nothing, which
    ''' SqlClient treats as not supplied and rejects for a text command. Assign "" or a real value,
    ''' never Nothing.
    ''' </summary>
    Private _Customer_Index As String = ""
    ''' <summary>
    ''' Unlike POD, GR and IOD, the Delivery stage has no DayStartOption flag. This Integer is
    ''' written on its own with no range check, so negative or very large numbers are stored as
    ''' given.
    ''' </summary>
    Private _Delivery_DayStart As Integer = 0
    ''' <summary>
    ''' Delivery is the only stage with three remark fields. Each goes out as VarChar 1000 in both
    ''' Insert and Update, while POD and IOD carry one remark each.
    ''' </summary>
    Private _DeliveryRemark1 As String = ""
    Private _DeliveryRemark2 As String = ""
    Private _DeliveryRemark3 As String = ""
    ''' <summary>
    ''' Each stage (Delivery, POD, GR, IOD) has the same four holiday flags, stored as bit columns.
    ''' The class does not combine or validate them.
    ''' </summary>
    Private _chkDeliveryHoliday_Saturday As Boolean = False
    Private _chkDeliveryHoliday_Sunday As Boolean = False
    Private _chkDeliveryHoliday_Special As Boolean = False
    Private _chkDeliveryHoliday_CustomerConfig As Boolean = False
    ''' <summary>
    ''' The DayStartOption flags for POD, GR and IOD are written beside their DayStart numbers with
    ''' no link between them. A start day is stored even when its option is False, and a True option
    ''' is stored even when its start day is 0.
    ''' </summary>
    Private _POD_DayStartOption As Boolean = False
    Private _POD_DayStart As Integer = 0
    Private _PODRemark1 As String = ""
    ''' <summary>
    ''' The five POD and five GR document copy fields are separate VarChar 500 columns. Nothing here
    ''' orders, compacts or removes repeats among them, so an empty slot between filled ones is
    ''' stored as an empty string in its own column.
    ''' </summary>
    Private _PODDoc_Copy1 As String = ""
    Private _PODDoc_Copy2 As String = ""
    Private _PODDoc_Copy3 As String = ""
    Private _PODDoc_Copy4 As String = ""
    Private _PODDoc_Copy5 As String = ""
    Private _chkPODHoliday_Saturday As Boolean = False
    Private _chkPODHoliday_Sunday As Boolean = False
    Private _chkPODHoliday_Special As Boolean = False
    Private _chkPODHoliday_CustomerConfig As Boolean = False
    Private _GR_DayStartOption As Boolean = False
    Private _GR_DayStart As Integer = 0
    Private _GRRemark1 As String = ""
    Private _GRDoc_Copy1 As String = ""
    Private _GRDoc_Copy2 As String = ""
    Private _GRDoc_Copy3 As String = ""
    Private _GRDoc_Copy4 As String = ""
    Private _GRDoc_Copy5 As String = ""
    ''' <summary>
    ''' GR is the only stage with this Integer rule field. It is written as given, 0 by default, and
    ''' no code in this class reads or tests its value.
    ''' </summary>
    Private _GR_Pickup_Rule As Integer = 0
    Private _chkGRHoliday_Saturday As Boolean = False
    Private _chkGRHoliday_Sunday As Boolean = False
    Private _chkGRHoliday_Special As Boolean = False
    Private _chkGRHoliday_CustomerConfig As Boolean = False
    Private _IOD_DayStartOption As Boolean = False
    Private _IOD_DayStart As Integer = 0
    Private _IODRemark1 As String = ""
    Private _chkIODHoliday_Saturday As Boolean = False
    Private _chkIODHoliday_Sunday As Boolean = False
    Private _chkIODHoliday_Special As Boolean = False
    Private _chkIODHoliday_CustomerConfig As Boolean = False
    ''' <summary>
    ''' Each KPI target has an Integer _Unit value beside it. Both are stored as separate columns
    ''' and this class does not interpret or check either.
    ''' </summary>
    Private _KPI_Delivery As Double = 0
    Private _KPI_Delivery_Unit As Integer = 0
    Private _KPI_POD As Double = 0
    Private _KPI_POD_Unit As Integer = 0
    Private _KPI_GR As Double = 0
    Private _KPI_GR_Unit As Integer = 0
    Private _KPI_IOD As Double = 0
    Private _KPI_IOD_Unit As Integer = 0
    ''' <summary>
    ''' This Double and _KPI_ProductLost have no initializer. A Double field starts at 0 in VB, so
    ''' they begin with the same value as the other KPI targets.
    ''' </summary>
    Private _KPI_ProductDamage As Double
    Private _KPI_ProductDamage_Unit As Integer = 0
    Private _KPI_ProductLost As Double
    Private _KPI_ProductLost_Unit As Integer = 0
    Private _KPI_BillDamage As Double = 0
    Private _KPI_BillDamage_Unit As Integer = 0
    Private _KPI_BillLost As Double = 0
    Private _KPI_BillLost_Unit As Integer = 0
    ''' <summary>
    ''' KPI_CustomerComplaint is a whole number, unlike the other KPI targets, which are Double.
    ''' </summary>
    Private _KPI_CustomerComplaint As Integer = 0
    ''' <summary>
    ''' Insert writes this field into the KPI_CustomerComplaint_Unit column. Update sends neither
    ''' this field nor that column, so after an Update the column still holds what Insert put there.
    ''' </summary>
    Private _KPI_BillLost_Unit_Unit As Integer = 0
    ''' <summary>
    ''' Both the damage remark and the loss remark go out as VarChar 1000 in Insert and in Update.
    ''' </summary>
    Private _Remark_ProductDamage As String = ""
    Private _Remark_ProductLost As String = ""
    ''' <summary>
    ''' Flo1 to Flo5 and Str1 to Str5 are passed to the columns of the same names unchanged.
    ''' </summary>
    Private _Flo1 As Double = 0
    ''' <summary>
    ''' _Flo2 to _Flo5, like _Flo1, start at 0. A slot the caller never sets is therefore written as
    ''' 0, not NULL, and reads back as 0.
    ''' </summary>
    Private _Flo2 As Double = 0
    Private _Flo3 As Double = 0
    Private _Flo4 As Double = 0
    Private _Flo5 As Double = 0
    ''' <summary>
    ''' _Str1 to _Str5 default to empty strings and are sent as NVarChar 100 in both writers. For
    ''' example, a 120-character value is stored as its first 100 characters, and no error is
    ''' raised.
    ''' </summary>
    Private _Str1 As String = ""
    Private _Str2 As String = ""
    Private _Str3 As String = ""
    Private _Str4 As String = ""
    Private _Str5 As String = ""
    ''' <summary>
    ''' After Insert, this field still holds whatever the caller set, not the user name that was
    ''' actually written. Read the row back through a reader to see the stored add_by.
    ''' </summary>
    Private _add_by As String = ""
    ''' <summary>
    ''' add_date and update_date are never sent; the database fills those columns with getdate().
    ''' </summary>
    Private _add_date As DateTime
    Private _add_branch As Integer = 0
    ''' <summary>
    ''' After Update, _update_by and _update_branch likewise keep the caller's values and do not
    ''' change to what W_Module supplied for the stored row.
    ''' </summary>
    Private _update_by As String = ""
    Private _update_date As DateTime
    Private _update_branch As Integer = 0
    ''' <summary>
    ''' The readers never fill _status_id, so after a read it still holds 0 or whatever the caller
    ''' last set, not the stored status of any row.
    ''' </summary>
    Private _status_id As Integer = 0

    ' ชื่อตัวแปร + set get
    Public Property CustomerTransportKPI_Index() As String
        Get
            Return _CustomerTransportKPI_Index
        End Get
        Set(ByVal Value As String)
            _CustomerTransportKPI_Index = Value
        End Set
    End Property

    ''' <summary>
    ''' The readers fill only DataTable. To edit a stored row, the caller must copy its columns from
    ''' DataTable into these properties, because no method here does that step. The setters do no
    ''' checking and keep no record of which values changed.
    ''' </summary>
    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal Value As String)
            _Customer_Index = Value
        End Set
    End Property

    Public Property Delivery_DayStart() As Integer
        Get
            Return _Delivery_DayStart
        End Get
        Set(ByVal Value As Integer)
            _Delivery_DayStart = Value
        End Set
    End Property

    ''' <summary>
    ''' Example: a 1200-character DeliveryRemark1 is stored as its first 1000 characters, and
    ''' neither Insert nor Update reports the cut.
    ''' </summary>
    Public Property DeliveryRemark1() As String
        Get
            Return _DeliveryRemark1
        End Get
        Set(ByVal Value As String)
            _DeliveryRemark1 = Value
        End Set
    End Property

    Public Property DeliveryRemark2() As String
        Get
            Return _DeliveryRemark2
        End Get
        Set(ByVal Value As String)
            _DeliveryRemark2 = Value
        End Set
    End Property

    Public Property DeliveryRemark3() As String
        Get
            Return _DeliveryRemark3
        End Get
        Set(ByVal Value As String)
            _DeliveryRemark3 = Value
        End Set
    End Property

    Public Property chkDeliveryHoliday_Saturday() As Boolean
        Get
            Return _chkDeliveryHoliday_Saturday
        End Get
        Set(ByVal Value As Boolean)
            _chkDeliveryHoliday_Saturday = Value
        End Set
    End Property

    Public Property chkDeliveryHoliday_Sunday() As Boolean
        Get
            Return _chkDeliveryHoliday_Sunday
        End Get
        Set(ByVal Value As Boolean)
            _chkDeliveryHoliday_Sunday = Value
        End Set
    End Property

    Public Property chkDeliveryHoliday_Special() As Boolean
        Get
            Return _chkDeliveryHoliday_Special
        End Get
        Set(ByVal Value As Boolean)
            _chkDeliveryHoliday_Special = Value
        End Set
    End Property

    Public Property chkDeliveryHoliday_CustomerConfig() As Boolean
        Get
            Return _chkDeliveryHoliday_CustomerConfig
        End Get
        Set(ByVal Value As Boolean)
            _chkDeliveryHoliday_CustomerConfig = Value
        End Set
    End Property

    Public Property POD_DayStartOption() As Boolean
        Get
            Return _POD_DayStartOption
        End Get
        Set(ByVal Value As Boolean)
            _POD_DayStartOption = Value
        End Set
    End Property

    Public Property POD_DayStart() As Integer
        Get
            Return _POD_DayStart
        End Get
        Set(ByVal Value As Integer)
            _POD_DayStart = Value
        End Set
    End Property

    Public Property PODRemark1() As String
        Get
            Return _PODRemark1
        End Get
        Set(ByVal Value As String)
            _PODRemark1 = Value
        End Set
    End Property

    Public Property PODDoc_Copy1() As String
        Get
            Return _PODDoc_Copy1
        End Get
        Set(ByVal Value As String)
            _PODDoc_Copy1 = Value
        End Set
    End Property

    Public Property PODDoc_Copy2() As String
        Get
            Return _PODDoc_Copy2
        End Get
        Set(ByVal Value As String)
            _PODDoc_Copy2 = Value
        End Set
    End Property

    Public Property PODDoc_Copy3() As String
        Get
            Return _PODDoc_Copy3
        End Get
        Set(ByVal Value As String)
            _PODDoc_Copy3 = Value
        End Set
    End Property

    Public Property PODDoc_Copy4() As String
        Get
            Return _PODDoc_Copy4
        End Get
        Set(ByVal Value As String)
            _PODDoc_Copy4 = Value
        End Set
    End Property

    Public Property PODDoc_Copy5() As String
        Get
            Return _PODDoc_Copy5
        End Get
        Set(ByVal Value As String)
            _PODDoc_Copy5 = Value
        End Set
    End Property

    Public Property chkPODHoliday_Saturday() As Boolean
        Get
            Return _chkPODHoliday_Saturday
        End Get
        Set(ByVal Value As Boolean)
            _chkPODHoliday_Saturday = Value
        End Set
    End Property

    Public Property chkPODHoliday_Sunday() As Boolean
        Get
            Return _chkPODHoliday_Sunday
        End Get
        Set(ByVal Value As Boolean)
            _chkPODHoliday_Sunday = Value
        End Set
    End Property

    Public Property chkPODHoliday_Special() As Boolean
        Get
            Return _chkPODHoliday_Special
        End Get
        Set(ByVal Value As Boolean)
            _chkPODHoliday_Special = Value
        End Set
    End Property

    Public Property chkPODHoliday_CustomerConfig() As Boolean
        Get
            Return _chkPODHoliday_CustomerConfig
        End Get
        Set(ByVal Value As Boolean)
            _chkPODHoliday_CustomerConfig = Value
        End Set
    End Property

    Public Property GR_DayStartOption() As Boolean
        Get
            Return _GR_DayStartOption
        End Get
        Set(ByVal Value As Boolean)
            _GR_DayStartOption = Value
        End Set
    End Property

    Public Property GR_DayStart() As Integer
        Get
            Return _GR_DayStart
        End Get
        Set(ByVal Value As Integer)
            _GR_DayStart = Value
        End Set
    End Property

    ''' <summary>
    ''' Example: a 700-character GRRemark1 is stored as its first 500 characters, while the same
    ''' text in PODRemark1 or IODRemark1 would be kept whole under their 1000 limit.
    ''' </summary>
    Public Property GRRemark1() As String
        Get
            Return _GRRemark1
        End Get
        Set(ByVal Value As String)
            _GRRemark1 = Value
        End Set
    End Property

    Public Property GRDoc_Copy1() As String
        Get
            Return _GRDoc_Copy1
        End Get
        Set(ByVal Value As String)
            _GRDoc_Copy1 = Value
        End Set
    End Property

    Public Property GRDoc_Copy2() As String
        Get
            Return _GRDoc_Copy2
        End Get
        Set(ByVal Value As String)
            _GRDoc_Copy2 = Value
        End Set
    End Property

    Public Property GRDoc_Copy3() As String
        Get
            Return _GRDoc_Copy3
        End Get
        Set(ByVal Value As String)
            _GRDoc_Copy3 = Value
        End Set
    End Property

    Public Property GRDoc_Copy4() As String
        Get
            Return _GRDoc_Copy4
        End Get
        Set(ByVal Value As String)
            _GRDoc_Copy4 = Value
        End Set
    End Property

    Public Property GRDoc_Copy5() As String
        Get
            Return _GRDoc_Copy5
        End Get
        Set(ByVal Value As String)
            _GRDoc_Copy5 = Value
        End Set
    End Property

    Public Property GR_Pickup_Rule() As Integer
        Get
            Return _GR_Pickup_Rule
        End Get
        Set(ByVal Value As Integer)
            _GR_Pickup_Rule = Value
        End Set
    End Property

    Public Property chkGRHoliday_Saturday() As Boolean
        Get
            Return _chkGRHoliday_Saturday
        End Get
        Set(ByVal Value As Boolean)
            _chkGRHoliday_Saturday = Value
        End Set
    End Property

    Public Property chkGRHoliday_Sunday() As Boolean
        Get
            Return _chkGRHoliday_Sunday
        End Get
        Set(ByVal Value As Boolean)
            _chkGRHoliday_Sunday = Value
        End Set
    End Property

    Public Property chkGRHoliday_Special() As Boolean
        Get
            Return _chkGRHoliday_Special
        End Get
        Set(ByVal Value As Boolean)
            _chkGRHoliday_Special = Value
        End Set
    End Property

    Public Property chkGRHoliday_CustomerConfig() As Boolean
        Get
            Return _chkGRHoliday_CustomerConfig
        End Get
        Set(ByVal Value As Boolean)
            _chkGRHoliday_CustomerConfig = Value
        End Set
    End Property

    Public Property IOD_DayStartOption() As Boolean
        Get
            Return _IOD_DayStartOption
        End Get
        Set(ByVal Value As Boolean)
            _IOD_DayStartOption = Value
        End Set
    End Property

    Public Property IOD_DayStart() As Integer
        Get
            Return _IOD_DayStart
        End Get
        Set(ByVal Value As Integer)
            _IOD_DayStart = Value
        End Set
    End Property

    Public Property IODRemark1() As String
        Get
            Return _IODRemark1
        End Get
        Set(ByVal Value As String)
            _IODRemark1 = Value
        End Set
    End Property

    Public Property chkIODHoliday_Saturday() As Boolean
        Get
            Return _chkIODHoliday_Saturday
        End Get
        Set(ByVal Value As Boolean)
            _chkIODHoliday_Saturday = Value
        End Set
    End Property

    Public Property chkIODHoliday_Sunday() As Boolean
        Get
            Return _chkIODHoliday_Sunday
        End Get
        Set(ByVal Value As Boolean)
            _chkIODHoliday_Sunday = Value
        End Set
    End Property

    Public Property chkIODHoliday_Special() As Boolean
        Get
            Return _chkIODHoliday_Special
        End Get
        Set(ByVal Value As Boolean)
            _chkIODHoliday_Special = Value
        End Set
    End Property

    Public Property chkIODHoliday_CustomerConfig() As Boolean
        Get
            Return _chkIODHoliday_CustomerConfig
        End Get
        Set(ByVal Value As Boolean)
            _chkIODHoliday_CustomerConfig = Value
        End Set
    End Property

    Public Property KPI_Delivery() As Double
        Get
            Return _KPI_Delivery
        End Get
        Set(ByVal Value As Double)
            _KPI_Delivery = Value
        End Set
    End Property

    Public Property KPI_Delivery_Unit() As Integer
        Get
            Return _KPI_Delivery_Unit
        End Get
        Set(ByVal Value As Integer)
            _KPI_Delivery_Unit = Value
        End Set
    End Property

    Public Property KPI_POD() As Double
        Get
            Return _KPI_POD
        End Get
        Set(ByVal Value As Double)
            _KPI_POD = Value
        End Set
    End Property

    Public Property KPI_POD_Unit() As Integer
        Get
            Return _KPI_POD_Unit
        End Get
        Set(ByVal Value As Integer)
            _KPI_POD_Unit = Value
        End Set
    End Property

    Public Property KPI_GR() As Double
        Get
            Return _KPI_GR
        End Get
        Set(ByVal Value As Double)
            _KPI_GR = Value
        End Set
    End Property

    Public Property KPI_GR_Unit() As Integer
        Get
            Return _KPI_GR_Unit
        End Get
        Set(ByVal Value As Integer)
            _KPI_GR_Unit = Value
        End Set
    End Property

    Public Property KPI_IOD() As Double
        Get
            Return _KPI_IOD
        End Get
        Set(ByVal Value As Double)
            _KPI_IOD = Value
        End Set
    End Property

    Public Property KPI_IOD_Unit() As Integer
        Get
            Return _KPI_IOD_Unit
        End Get
        Set(ByVal Value As Integer)
            _KPI_IOD_Unit = Value
        End Set
    End Property

    Public Property KPI_ProductDamage() As Double
        Get
            Return _KPI_ProductDamage
        End Get
        Set(ByVal Value As Double)
            _KPI_ProductDamage = Value
        End Set
    End Property

    Public Property KPI_ProductDamage_Unit() As Integer
        Get
            Return _KPI_ProductDamage_Unit
        End Get
        Set(ByVal Value As Integer)
            _KPI_ProductDamage_Unit = Value
        End Set
    End Property

    Public Property KPI_ProductLost() As Double
        Get
            Return _KPI_ProductLost
        End Get
        Set(ByVal Value As Double)
            _KPI_ProductLost = Value
        End Set
    End Property

    Public Property KPI_ProductLost_Unit() As Integer
        Get
            Return _KPI_ProductLost_Unit
        End Get
        Set(ByVal Value As Integer)
            _KPI_ProductLost_Unit = Value
        End Set
    End Property

    Public Property KPI_BillDamage() As Double
        Get
            Return _KPI_BillDamage
        End Get
        Set(ByVal Value As Double)
            _KPI_BillDamage = Value
        End Set
    End Property

    Public Property KPI_BillDamage_Unit() As Integer
        Get
            Return _KPI_BillDamage_Unit
        End Get
        Set(ByVal Value As Integer)
            _KPI_BillDamage_Unit = Value
        End Set
    End Property

    Public Property KPI_BillLost() As Double
        Get
            Return _KPI_BillLost
        End Get
        Set(ByVal Value As Double)
            _KPI_BillLost = Value
        End Set
    End Property

    Public Property KPI_BillLost_Unit() As Integer
        Get
            Return _KPI_BillLost_Unit
        End Get
        Set(ByVal Value As Integer)
            _KPI_BillLost_Unit = Value
        End Set
    End Property

    Public Property KPI_CustomerComplaint() As Integer
        Get
            Return _KPI_CustomerComplaint
        End Get
        Set(ByVal Value As Integer)
            _KPI_CustomerComplaint = Value
        End Set
    End Property

    Public Property Flo1() As Double
        Get
            Return _Flo1
        End Get
        Set(ByVal Value As Double)
            _Flo1 = Value
        End Set
    End Property

    Public Property Flo2() As Double
        Get
            Return _Flo2
        End Get
        Set(ByVal Value As Double)
            _Flo2 = Value
        End Set
    End Property

    Public Property Flo3() As Double
        Get
            Return _Flo3
        End Get
        Set(ByVal Value As Double)
            _Flo3 = Value
        End Set
    End Property

    Public Property Flo4() As Double
        Get
            Return _Flo4
        End Get
        Set(ByVal Value As Double)
            _Flo4 = Value
        End Set
    End Property

    Public Property Flo5() As Double
        Get
            Return _Flo5
        End Get
        Set(ByVal Value As Double)
            _Flo5 = Value
        End Set
    End Property

    Public Property Str1() As String
        Get
            Return _Str1
        End Get
        Set(ByVal Value As String)
            _Str1 = Value
        End Set
    End Property

    Public Property Str2() As String
        Get
            Return _Str2
        End Get
        Set(ByVal Value As String)
            _Str2 = Value
        End Set
    End Property

    Public Property Str3() As String
        Get
            Return _Str3
        End Get
        Set(ByVal Value As String)
            _Str3 = Value
        End Set
    End Property

    Public Property Str4() As String
        Get
            Return _Str4
        End Get
        Set(ByVal Value As String)
            _Str4 = Value
        End Set
    End Property

    Public Property Str5() As String
        Get
            Return _Str5
        End Get
        Set(ByVal Value As String)
            _Str5 = Value
        End Set
    End Property

    Public Property add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property

    ''' <summary>
    ''' Neither writer sends add_date, and no reader sets it. After Insert it still holds its
    ''' previous value, the default DateTime unless the caller set one, not the server time that was
    ''' stored.
    ''' </summary>
    Public Property add_date() As DateTime
        Get
            Return _add_date
        End Get
        Set(ByVal Value As DateTime)
            _add_date = Value
        End Set
    End Property

    Public Property add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property

    Public Property update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property

    ''' <summary>
    ''' update_date behaves like add_date. Update stores the server's getdate() value, but this
    ''' property keeps whatever it held before the call.
    ''' </summary>
    Public Property update_date() As DateTime
        Get
            Return _update_date
        End Get
        Set(ByVal Value As DateTime)
            _update_date = Value
        End Set
    End Property

    Public Property update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Integer)
            _update_branch = Value
        End Set
    End Property

    ''' <summary>
    ''' Setting status_id to -1 here deletes nothing. Among the methods here, only Delete writes -1,
    ''' and Insert and Update write 0 whatever this property holds.
    ''' </summary>
    Public Property status_id() As Integer
        Get
            Return _status_id
        End Get
        Set(ByVal Value As Integer)
            _status_id = Value
        End Set
    End Property

    Public Property KPI_BillLost_Unit_Unit() As Integer
        Get
            Return _KPI_BillLost_Unit_Unit
        End Get
        Set(ByVal Value As Integer)
            _KPI_BillLost_Unit_Unit = Value
        End Set
    End Property

    Public Property Remark_ProductDamage() As String
        Get
            Return _Remark_ProductDamage
        End Get
        Set(ByVal Value As String)
            _Remark_ProductDamage = Value
        End Set
    End Property

    Public Property Remark_ProductLost() As String
        Get
            Return _Remark_ProductLost
        End Get
        Set(ByVal Value As String)
            _Remark_ProductLost = Value
        End Set
    End Property



    ''' <summary>
    ''' Lists every row not marked deleted, for all customers.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim strQuery As String = " "
        Try
            ' Cleared before the query runs, so if connecting or reading throws, DataTable returns
            ' Nothing instead of the rows of an earlier call.
            _dataTable = Nothing
            ' status_id -1 marks a row removed by Delete. A row whose status_id is NULL also fails
            ' the <> -1 test and is left out.
            strQuery = " SELECT     * " & _
                        " FROM ms_CustomerTransportKPI  WHERE     status_id <> -1  "
            ' Only the SQL text is set here. Unlike the writers, this reader sets neither
            ' SetCommandType nor SetEXEC_TYPE and adds no parameters, and it runs EXEC_DataAdapter
            ' rather than EXEC_Command.
            SetSQLString = strQuery
            Me.connectDB()

            ' The connection is opened before EXEC_DataAdapter runs, and GetDataTable is read only
            ' after it has run, so these three calls keep this order.
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            ' Throw ex passes the error to the caller, and the stack trace then starts at this
            ' line, not at the point inside the base class where the failure happened.
            Throw ex
        Finally
            ' disconnectDB sits in Finally, so the connection is closed whether the query succeeds
            ' or throws.
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Fetches the rows not marked deleted, for one customer or for all when the index is empty.
    ''' </summary>
    Public Sub GetCustomerTransportKPI_ByCustomer_index(ByVal pstrCustomer_index As String)
        Dim strQuery As String = " "
        Try


            ' SELECT * returns every column of the table, so the columns of DataTable follow the
            ' database layout, not the list of properties in this class.
            strQuery = " SELECT     * "
            strQuery &= " FROM ms_CustomerTransportKPI "
            ' The deleted-row filter is always present, which lets the optional customer condition
            ' below be appended with AND and no check for an existing WHERE.
            strQuery &= " WHERE     status_id <> -1  "
            ' An empty customer index adds no filter, and so does Nothing, because VB compares
            ' Nothing equal to "". In that case the call returns the same rows as
            ' GetAllAsDataTable.
            If pstrCustomer_index <> "" Then
                ' Doubling single quotes keeps a value such as ab'c inside the string literal
                ' instead of ending it early.
                strQuery &= " AND   Customer_index = '" & pstrCustomer_index.Replace("'", "''") & "'"
            End If

            ' Unlike GetAllAsDataTable, this method clears the table only after the text is built.
            ' From here on, a failure leaves DataTable as Nothing.
            _dataTable = Nothing
            ' Example: with pstrCustomer_index = "C001", the text ends in WHERE status_id <> -1
            ' AND Customer_index = 'C001'. With O'K it ends in Customer_index = 'O''K', which the
            ' server reads back as O'K.
            SetSQLString = strQuery
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            ' The caller receives the exception only after Finally has closed the connection.
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Inserts one row from the current property values. The key is taken as given: nothing here
    ''' generates it or checks it for repeats. Update and Delete find rows by that key alone, so if
    ''' two rows share a key, both are changed by them.
    ''' </summary>
    Public Sub Insert()
        Dim strQuery As String = " "
        Try


            '' หัว Insert 
            strQuery = " INSERT INTO ms_CustomerTransportKPI(CustomerTransportKPI_Index,Customer_Index,Delivery_DayStart,DeliveryRemark1,DeliveryRemark2,DeliveryRemark3,chkDeliveryHoliday_Saturday,chkDeliveryHoliday_Sunday,chkDeliveryHoliday_Special,chkDeliveryHoliday_CustomerConfig,POD_DayStartOption,POD_DayStart,PODRemark1,PODDoc_Copy1,PODDoc_Copy2,PODDoc_Copy3,PODDoc_Copy4,PODDoc_Copy5,chkPODHoliday_Saturday,chkPODHoliday_Sunday,chkPODHoliday_Special,chkPODHoliday_CustomerConfig,GR_DayStartOption,GR_DayStart,GRRemark1,GRDoc_Copy1,GRDoc_Copy2,GRDoc_Copy3,GRDoc_Copy4,GRDoc_Copy5,GR_Pickup_Rule,chkGRHoliday_Saturday,chkGRHoliday_Sunday,chkGRHoliday_Special,chkGRHoliday_CustomerConfig,IOD_DayStartOption,IOD_DayStart,IODRemark1,chkIODHoliday_Saturday,chkIODHoliday_Sunday,chkIODHoliday_Special,chkIODHoliday_CustomerConfig,KPI_Delivery,KPI_Delivery_Unit,KPI_POD,KPI_POD_Unit,KPI_GR,KPI_GR_Unit,KPI_IOD,KPI_IOD_Unit,KPI_ProductDamage,KPI_ProductDamage_Unit,KPI_ProductLost,KPI_ProductLost_Unit,KPI_BillDamage,KPI_BillDamage_Unit,KPI_BillLost,KPI_BillLost_Unit,KPI_CustomerComplaint,KPI_CustomerComplaint_Unit,Remark_ProductDamage,Remark_ProductLost,Flo1,Flo2,Flo3,Flo4,Flo5,Str1,Str2,Str3,Str4,Str5,add_by,add_date,add_branch,status_id)" & _
            "       VALUES(@CustomerTransportKPI_Index,@Customer_Index,@Delivery_DayStart,@DeliveryRemark1,@DeliveryRemark2,@DeliveryRemark3,@chkDeliveryHoliday_Saturday,@chkDeliveryHoliday_Sunday,@chkDeliveryHoliday_Special,@chkDeliveryHoliday_CustomerConfig,@POD_DayStartOption,@POD_DayStart,@PODRemark1,@PODDoc_Copy1,@PODDoc_Copy2,@PODDoc_Copy3,@PODDoc_Copy4,@PODDoc_Copy5,@chkPODHoliday_Saturday,@chkPODHoliday_Sunday,@chkPODHoliday_Special,@chkPODHoliday_CustomerConfig,@GR_DayStartOption,@GR_DayStart,@GRRemark1,@GRDoc_Copy1,@GRDoc_Copy2,@GRDoc_Copy3,@GRDoc_Copy4,@GRDoc_Copy5,@GR_Pickup_Rule,@chkGRHoliday_Saturday,@chkGRHoliday_Sunday,@chkGRHoliday_Special,@chkGRHoliday_CustomerConfig,@IOD_DayStartOption,@IOD_DayStart,@IODRemark1,@chkIODHoliday_Saturday,@chkIODHoliday_Sunday,@chkIODHoliday_Special,@chkIODHoliday_CustomerConfig,@KPI_Delivery,@KPI_Delivery_Unit,@KPI_POD,@KPI_POD_Unit,@KPI_GR,@KPI_GR_Unit,@KPI_IOD,@KPI_IOD_Unit,@KPI_ProductDamage,@KPI_ProductDamage_Unit,@KPI_ProductLost,@KPI_ProductLost_Unit,@KPI_BillDamage,@KPI_BillDamage_Unit,@KPI_BillLost,@KPI_BillLost_Unit,@KPI_CustomerComplaint,@KPI_CustomerComplaint_Unit,@Remark_ProductDamage,@Remark_ProductLost,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@Str1,@Str2,@Str3,@Str4,@Str5,@add_by,getdate(),@add_branch,@status_id)"

            ' The column list and the VALUES list pair up by position, not by name. Any column
            ' added or removed must change in both lists at the same place and get a matching
            ' parameter below.
            With SQLServerCommand
                ' Clear first so no parameter left from an earlier command on this object is sent
                ' along with this one.
                .Parameters.Clear()
                ' A string parameter's Size caps how much is sent. A key longer than 13 characters
                ' is cut to 13 without an error. The same holds for the 1000 and 500 limits on the
                ' remark and document fields below.
                .Parameters.Add("@CustomerTransportKPI_Index", SqlDbType.VarChar, 13).Value = _CustomerTransportKPI_Index
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _Customer_Index
                ' Size is omitted here but given as 10 or 1 on later Int and Bit parameters. For
                ' fixed-length types Size is ignored, so both forms send the same value.
                .Parameters.Add("@Delivery_DayStart", SqlDbType.Int).Value = _Delivery_DayStart
                .Parameters.Add("@DeliveryRemark1", SqlDbType.VarChar, 1000).Value = _DeliveryRemark1
                .Parameters.Add("@DeliveryRemark2", SqlDbType.VarChar, 1000).Value = _DeliveryRemark2
                .Parameters.Add("@DeliveryRemark3", SqlDbType.VarChar, 1000).Value = _DeliveryRemark3
                ' A Boolean goes to a bit column as 1 for True and 0 for False.
                .Parameters.Add("@chkDeliveryHoliday_Saturday", SqlDbType.Bit).Value = _chkDeliveryHoliday_Saturday
                .Parameters.Add("@chkDeliveryHoliday_Sunday", SqlDbType.Bit).Value = _chkDeliveryHoliday_Sunday
                .Parameters.Add("@chkDeliveryHoliday_Special", SqlDbType.Bit).Value = _chkDeliveryHoliday_Special
                .Parameters.Add("@chkDeliveryHoliday_CustomerConfig", SqlDbType.Bit).Value = _chkDeliveryHoliday_CustomerConfig
                .Parameters.Add("@POD_DayStartOption", SqlDbType.Bit).Value = _POD_DayStartOption
                .Parameters.Add("@POD_DayStart", SqlDbType.Int).Value = _POD_DayStart
                .Parameters.Add("@PODRemark1", SqlDbType.VarChar, 1000).Value = _PODRemark1
                .Parameters.Add("@PODDoc_Copy1", SqlDbType.VarChar, 500).Value = _PODDoc_Copy1
                .Parameters.Add("@PODDoc_Copy2", SqlDbType.VarChar, 500).Value = _PODDoc_Copy2
                .Parameters.Add("@PODDoc_Copy3", SqlDbType.VarChar, 500).Value = _PODDoc_Copy3
                .Parameters.Add("@PODDoc_Copy4", SqlDbType.VarChar, 500).Value = _PODDoc_Copy4
                .Parameters.Add("@PODDoc_Copy5", SqlDbType.VarChar, 500).Value = _PODDoc_Copy5
                .Parameters.Add("@chkPODHoliday_Saturday", SqlDbType.Bit, 1).Value = _chkPODHoliday_Saturday
                .Parameters.Add("@chkPODHoliday_Sunday", SqlDbType.Bit, 1).Value = _chkPODHoliday_Sunday
                .Parameters.Add("@chkPODHoliday_Special", SqlDbType.Bit, 1).Value = _chkPODHoliday_Special
                .Parameters.Add("@chkPODHoliday_CustomerConfig", SqlDbType.Bit, 1).Value = _chkPODHoliday_CustomerConfig
                .Parameters.Add("@GR_DayStartOption", SqlDbType.Bit, 1).Value = _GR_DayStartOption
                .Parameters.Add("@GR_DayStart", SqlDbType.Int, 10).Value = _GR_DayStart
                ' GRRemark1 is capped at 500 characters, while the Delivery, POD and IOD remarks
                ' take 1000.
                .Parameters.Add("@GRRemark1", SqlDbType.VarChar, 500).Value = _GRRemark1
                .Parameters.Add("@GRDoc_Copy1", SqlDbType.VarChar, 500).Value = _GRDoc_Copy1
                .Parameters.Add("@GRDoc_Copy2", SqlDbType.VarChar, 500).Value = _GRDoc_Copy2
                .Parameters.Add("@GRDoc_Copy3", SqlDbType.VarChar, 500).Value = _GRDoc_Copy3
                .Parameters.Add("@GRDoc_Copy4", SqlDbType.VarChar, 500).Value = _GRDoc_Copy4
                .Parameters.Add("@GRDoc_Copy5", SqlDbType.VarChar, 500).Value = _GRDoc_Copy5
                ' GR_Pickup_Rule is sent as a plain Int with no allowed range, so an unset rule is
                ' stored as 0.
                .Parameters.Add("@GR_Pickup_Rule", SqlDbType.Int, 10).Value = _GR_Pickup_Rule
                .Parameters.Add("@chkGRHoliday_Saturday", SqlDbType.Bit, 1).Value = _chkGRHoliday_Saturday
                .Parameters.Add("@chkGRHoliday_Sunday", SqlDbType.Bit, 1).Value = _chkGRHoliday_Sunday
                .Parameters.Add("@chkGRHoliday_Special", SqlDbType.Bit, 1).Value = _chkGRHoliday_Special
                .Parameters.Add("@chkGRHoliday_CustomerConfig", SqlDbType.Bit, 1).Value = _chkGRHoliday_CustomerConfig
                .Parameters.Add("@IOD_DayStartOption", SqlDbType.Bit, 1).Value = _IOD_DayStartOption
                .Parameters.Add("@IOD_DayStart", SqlDbType.Int, 10).Value = _IOD_DayStart
                .Parameters.Add("@IODRemark1", SqlDbType.VarChar, 1000).Value = _IODRemark1
                .Parameters.Add("@chkIODHoliday_Saturday", SqlDbType.Bit, 1).Value = _chkIODHoliday_Saturday
                .Parameters.Add("@chkIODHoliday_Sunday", SqlDbType.Bit, 1).Value = _chkIODHoliday_Sunday
                .Parameters.Add("@chkIODHoliday_Special", SqlDbType.Bit, 1).Value = _chkIODHoliday_Special
                .Parameters.Add("@chkIODHoliday_CustomerConfig", SqlDbType.Bit, 1).Value = _chkIODHoliday_CustomerConfig
                ' SqlDbType.Float is SQL Server's 8-byte float, the same width as Double, so the
                ' value goes in without rounding. The size 15 has no effect on it.
                .Parameters.Add("@KPI_Delivery", SqlDbType.Float, 15).Value = _KPI_Delivery
                .Parameters.Add("@KPI_Delivery_Unit", SqlDbType.Int, 10).Value = _KPI_Delivery_Unit
                .Parameters.Add("@KPI_POD", SqlDbType.Float, 15).Value = _KPI_POD
                .Parameters.Add("@KPI_POD_Unit", SqlDbType.Int, 10).Value = _KPI_POD_Unit
                .Parameters.Add("@KPI_GR", SqlDbType.Float, 15).Value = _KPI_GR
                .Parameters.Add("@KPI_GR_Unit", SqlDbType.Int, 10).Value = _KPI_GR_Unit
                .Parameters.Add("@KPI_IOD", SqlDbType.Float, 15).Value = _KPI_IOD
                .Parameters.Add("@KPI_IOD_Unit", SqlDbType.Int, 10).Value = _KPI_IOD_Unit
                .Parameters.Add("@KPI_ProductDamage", SqlDbType.Float, 15).Value = _KPI_ProductDamage
                .Parameters.Add("@KPI_ProductDamage_Unit", SqlDbType.Int, 10).Value = _KPI_ProductDamage_Unit
                .Parameters.Add("@KPI_ProductLost", SqlDbType.Float, 15).Value = _KPI_ProductLost
                .Parameters.Add("@KPI_ProductLost_Unit", SqlDbType.Int, 10).Value = _KPI_ProductLost_Unit
                .Parameters.Add("@KPI_BillDamage", SqlDbType.Float, 15).Value = _KPI_BillDamage
                .Parameters.Add("@KPI_BillDamage_Unit", SqlDbType.Int, 10).Value = _KPI_BillDamage_Unit
                .Parameters.Add("@KPI_BillLost", SqlDbType.Float, 15).Value = _KPI_BillLost
                .Parameters.Add("@KPI_BillLost_Unit", SqlDbType.Int, 10).Value = _KPI_BillLost_Unit
                .Parameters.Add("@KPI_CustomerComplaint", SqlDbType.Int, 10).Value = _KPI_CustomerComplaint
                ' This parameter fills the KPI_CustomerComplaint_Unit column from
                ' _KPI_BillLost_Unit_Unit, because no field carries that column's own name. The
                ' VALUES list matches the parameter name, not the field name.
                .Parameters.Add("@KPI_CustomerComplaint_Unit", SqlDbType.Int, 10).Value = _KPI_BillLost_Unit_Unit
                .Parameters.Add("@Remark_ProductDamage", SqlDbType.VarChar, 1000).Value = _Remark_ProductDamage
                .Parameters.Add("@Remark_ProductLost", SqlDbType.VarChar, 1000).Value = _Remark_ProductLost
                .Parameters.Add("@Flo1", SqlDbType.Float, 15).Value = _Flo1
                .Parameters.Add("@Flo2", SqlDbType.Float, 15).Value = _Flo2
                .Parameters.Add("@Flo3", SqlDbType.Float, 15).Value = _Flo3
                .Parameters.Add("@Flo4", SqlDbType.Float, 15).Value = _Flo4
                .Parameters.Add("@Flo5", SqlDbType.Float, 15).Value = _Flo5
                ' Str1 to Str5 go as NVarChar and keep any Unicode text. The VarChar parameters
                ' above are converted to the database's code page, where characters it lacks are
                ' replaced.
                .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = _Str1
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = _Str2
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = _Str3
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = _Str4
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = _Str5
                ' add_by and add_branch come from W_Module, not from the add_by and add_branch
                ' properties. add_date is set on the server by getdate() in the VALUES list, so
                ' the add_date property is never sent.
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                ' W_Module is read at the moment Insert runs. The stored user and branch are the
                ' ones in effect at that moment, not the ones in effect when the properties were
                ' filled.
                .Parameters.Add("@add_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
                ' New rows always start with status_id 0; the status_id property is not read.
                .Parameters.Add("@status_id", SqlDbType.Int, 10).Value = 0

            End With
            ' The SQL text, command type and NonQuery kind are set on the base class after the
            ' parameters are added. EXEC_Command then runs the text with the parameters already on
            ' SQLServerCommand.
            SetSQLString = strQuery
            SetCommandType = enuCommandType.ctSQLString
            SetEXEC_TYPE = EXEC.NonQuery

            ' The connection is opened only after every parameter is built, so it stays open just
            ' for the command itself, and disconnectDB in Finally closes it.
            Me.connectDB()
            Me.EXEC_Command()

        Catch ex As Exception
            ' Nothing is retried here. A failed INSERT is a single statement, so it adds no row,
            ' and the caller decides what to do next.
            Throw ex
        Finally
            ' Cleared on success and on failure alike, so DataTable no longer shows rows read
            ' before this write. Call a reader again to see the stored result.
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites the row whose key is in CustomerTransportKPI_Index. If no row has that key, the
    ''' UPDATE matches nothing.
    ''' </summary>
    Public Sub Update()
        Dim strQuery As String = " "
        Try


            '' หัว Update
            strQuery = " UPDATE ms_CustomerTransportKPI SET CustomerTransportKPI_Index=@CustomerTransportKPI_Index, " & _
                       "    Customer_Index=@Customer_Index, " & _
                       "    Delivery_DayStart=@Delivery_DayStart, " & _
                       "    DeliveryRemark1=@DeliveryRemark1, " & _
                       "    DeliveryRemark2=@DeliveryRemark2, " & _
                       "    DeliveryRemark3=@DeliveryRemark3, " & _
                       "    chkDeliveryHoliday_Saturday=@chkDeliveryHoliday_Saturday, " & _
                       "    chkDeliveryHoliday_Sunday=@chkDeliveryHoliday_Sunday, " & _
                       "    chkDeliveryHoliday_Special=@chkDeliveryHoliday_Special, " & _
                       "    chkDeliveryHoliday_CustomerConfig=@chkDeliveryHoliday_CustomerConfig, " & _
                       "    POD_DayStartOption=@POD_DayStartOption, " & _
                       "    POD_DayStart=@POD_DayStart, " & _
                       "    PODRemark1=@PODRemark1, " & _
                       "    PODDoc_Copy1=@PODDoc_Copy1, " & _
                       "    PODDoc_Copy2=@PODDoc_Copy2, " & _
                       "    PODDoc_Copy3=@PODDoc_Copy3, " & _
                       "    PODDoc_Copy4=@PODDoc_Copy4, " & _
                       "    PODDoc_Copy5=@PODDoc_Copy5, " & _
                       "    chkPODHoliday_Saturday=@chkPODHoliday_Saturday, " & _
                       "    chkPODHoliday_Sunday=@chkPODHoliday_Sunday, " & _
                       "    chkPODHoliday_Special=@chkPODHoliday_Special, " & _
                       "    chkPODHoliday_CustomerConfig=@chkPODHoliday_CustomerConfig, " & _
                       "    GR_DayStartOption=@GR_DayStartOption, " & _
                       "    GR_DayStart=@GR_DayStart, " & _
                       "    GRRemark1=@GRRemark1, " & _
                       "    GRDoc_Copy1=@GRDoc_Copy1, " & _
                       "    GRDoc_Copy2=@GRDoc_Copy2, " & _
                       "    GRDoc_Copy3=@GRDoc_Copy3, " & _
                       "    GRDoc_Copy4=@GRDoc_Copy4, " & _
                       "    GRDoc_Copy5=@GRDoc_Copy5, " & _
                       "    GR_Pickup_Rule=@GR_Pickup_Rule, " & _
                       "    chkGRHoliday_Saturday=@chkGRHoliday_Saturday, " & _
                       "    chkGRHoliday_Sunday=@chkGRHoliday_Sunday, " & _
                       "    chkGRHoliday_Special=@chkGRHoliday_Special, " & _
                       "    chkGRHoliday_CustomerConfig=@chkGRHoliday_CustomerConfig, " & _
                       "    IOD_DayStartOption=@IOD_DayStartOption, " & _
                       "    IOD_DayStart=@IOD_DayStart, " & _
                       "    IODRemark1=@IODRemark1, " & _
                       "    chkIODHoliday_Saturday=@chkIODHoliday_Saturday, " & _
                       "    chkIODHoliday_Sunday=@chkIODHoliday_Sunday, " & _
                       "    chkIODHoliday_Special=@chkIODHoliday_Special, " & _
                       "    chkIODHoliday_CustomerConfig=@chkIODHoliday_CustomerConfig, " & _
                       "    KPI_Delivery=@KPI_Delivery, " & _
                       "    KPI_Delivery_Unit=@KPI_Delivery_Unit, " & _
                       "    KPI_POD=@KPI_POD, " & _
                       "    KPI_POD_Unit=@KPI_POD_Unit, " & _
                       "    KPI_GR=@KPI_GR, " & _
                       "    KPI_GR_Unit=@KPI_GR_Unit, " & _
                       "    KPI_IOD=@KPI_IOD, " & _
                       "    KPI_IOD_Unit=@KPI_IOD_Unit, " & _
                       "    KPI_ProductDamage=@KPI_ProductDamage, " & _
                       "    KPI_ProductDamage_Unit=@KPI_ProductDamage_Unit, " & _
                       "    KPI_ProductLost=@KPI_ProductLost, " & _
                       "    KPI_ProductLost_Unit=@KPI_ProductLost_Unit, " & _
                       "    KPI_BillDamage=@KPI_BillDamage, " & _
                       "    KPI_BillDamage_Unit=@KPI_BillDamage_Unit, " & _
                       "    KPI_BillLost=@KPI_BillLost, " & _
                       "    KPI_BillLost_Unit=@KPI_BillLost_Unit, " & _
                       "    KPI_CustomerComplaint=@KPI_CustomerComplaint, " & _
                       "    Remark_ProductDamage=@Remark_ProductDamage, " & _
                       "    Remark_ProductLost=@Remark_ProductLost, " & _
                       "    Flo1=@Flo1, " & _
                       "    Flo2=@Flo2, " & _
                       "    Flo3=@Flo3, " & _
                       "    Flo4=@Flo4, " & _
                       "    Flo5=@Flo5, " & _
                       "    Str1=@Str1, " & _
                       "    Str2=@Str2, " & _
                       "    Str3=@Str3, " & _
                       "    Str4=@Str4, " & _
                       "    Str5=@Str5, " & _
                       "    update_by=@update_by, " & _
                       "    update_date=getdate(), " & _
                       "    update_branch=@update_branch, " & _
                       "    status_id=@status_id " & _
                       "       WHERE " & _
                       "        CustomerTransportKPI_Index = @CustomerTransportKPI_Index"

            ' The SET list also assigns CustomerTransportKPI_Index from the same parameter the
            ' WHERE clause matches on. The key is rewritten to its own value and this method never
            ' changes it. Every other listed column is overwritten from the properties, so load
            ' every field before calling. Otherwise the defaults (empty strings, 0, False) replace
            ' the stored values. add_by, add_date and add_branch are not in the SET list and keep
            ' what Insert wrote. The last SET item, status_id, has no trailing comma; keep it that
            ' way when adding a column.
            With SQLServerCommand
                ' Cleared for the same reason as in Insert. Here the key parameter serves both the
                ' SET and the WHERE clause, so it is added only once.
                .Parameters.Clear()
                .Parameters.Add("@CustomerTransportKPI_Index", SqlDbType.VarChar, 13).Value = _CustomerTransportKPI_Index
                ' Customer_Index is rewritten as well, so Update can move a row to another
                ' customer. GetCustomerTransportKPI_ByCustomer_index then lists it under the new
                ' index.
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _Customer_Index
                .Parameters.Add("@Delivery_DayStart", SqlDbType.Int, 10).Value = _Delivery_DayStart
                .Parameters.Add("@DeliveryRemark1", SqlDbType.VarChar, 1000).Value = _DeliveryRemark1
                .Parameters.Add("@DeliveryRemark2", SqlDbType.VarChar, 1000).Value = _DeliveryRemark2
                .Parameters.Add("@DeliveryRemark3", SqlDbType.VarChar, 1000).Value = _DeliveryRemark3
                .Parameters.Add("@chkDeliveryHoliday_Saturday", SqlDbType.Bit, 1).Value = _chkDeliveryHoliday_Saturday
                .Parameters.Add("@chkDeliveryHoliday_Sunday", SqlDbType.Bit, 1).Value = _chkDeliveryHoliday_Sunday
                .Parameters.Add("@chkDeliveryHoliday_Special", SqlDbType.Bit, 1).Value = _chkDeliveryHoliday_Special
                .Parameters.Add("@chkDeliveryHoliday_CustomerConfig", SqlDbType.Bit, 1).Value = _chkDeliveryHoliday_CustomerConfig
                .Parameters.Add("@POD_DayStartOption", SqlDbType.Bit, 1).Value = _POD_DayStartOption
                .Parameters.Add("@POD_DayStart", SqlDbType.Int, 10).Value = _POD_DayStart
                .Parameters.Add("@PODRemark1", SqlDbType.VarChar, 1000).Value = _PODRemark1
                .Parameters.Add("@PODDoc_Copy1", SqlDbType.VarChar, 500).Value = _PODDoc_Copy1
                .Parameters.Add("@PODDoc_Copy2", SqlDbType.VarChar, 500).Value = _PODDoc_Copy2
                .Parameters.Add("@PODDoc_Copy3", SqlDbType.VarChar, 500).Value = _PODDoc_Copy3
                .Parameters.Add("@PODDoc_Copy4", SqlDbType.VarChar, 500).Value = _PODDoc_Copy4
                .Parameters.Add("@PODDoc_Copy5", SqlDbType.VarChar, 500).Value = _PODDoc_Copy5
                .Parameters.Add("@chkPODHoliday_Saturday", SqlDbType.Bit, 1).Value = _chkPODHoliday_Saturday
                .Parameters.Add("@chkPODHoliday_Sunday", SqlDbType.Bit, 1).Value = _chkPODHoliday_Sunday
                .Parameters.Add("@chkPODHoliday_Special", SqlDbType.Bit, 1).Value = _chkPODHoliday_Special
                .Parameters.Add("@chkPODHoliday_CustomerConfig", SqlDbType.Bit, 1).Value = _chkPODHoliday_CustomerConfig
                .Parameters.Add("@GR_DayStartOption", SqlDbType.Bit, 1).Value = _GR_DayStartOption
                .Parameters.Add("@GR_DayStart", SqlDbType.Int, 10).Value = _GR_DayStart
                .Parameters.Add("@GRRemark1", SqlDbType.VarChar, 500).Value = _GRRemark1
                .Parameters.Add("@GRDoc_Copy1", SqlDbType.VarChar, 500).Value = _GRDoc_Copy1
                .Parameters.Add("@GRDoc_Copy2", SqlDbType.VarChar, 500).Value = _GRDoc_Copy2
                .Parameters.Add("@GRDoc_Copy3", SqlDbType.VarChar, 500).Value = _GRDoc_Copy3
                .Parameters.Add("@GRDoc_Copy4", SqlDbType.VarChar, 500).Value = _GRDoc_Copy4
                .Parameters.Add("@GRDoc_Copy5", SqlDbType.VarChar, 500).Value = _GRDoc_Copy5
                .Parameters.Add("@GR_Pickup_Rule", SqlDbType.Int, 10).Value = _GR_Pickup_Rule
                .Parameters.Add("@chkGRHoliday_Saturday", SqlDbType.Bit, 1).Value = _chkGRHoliday_Saturday
                .Parameters.Add("@chkGRHoliday_Sunday", SqlDbType.Bit, 1).Value = _chkGRHoliday_Sunday
                .Parameters.Add("@chkGRHoliday_Special", SqlDbType.Bit, 1).Value = _chkGRHoliday_Special
                .Parameters.Add("@chkGRHoliday_CustomerConfig", SqlDbType.Bit, 1).Value = _chkGRHoliday_CustomerConfig
                .Parameters.Add("@IOD_DayStartOption", SqlDbType.Bit, 1).Value = _IOD_DayStartOption
                .Parameters.Add("@IOD_DayStart", SqlDbType.Int, 10).Value = _IOD_DayStart
                .Parameters.Add("@IODRemark1", SqlDbType.VarChar, 1000).Value = _IODRemark1
                .Parameters.Add("@chkIODHoliday_Saturday", SqlDbType.Bit, 1).Value = _chkIODHoliday_Saturday
                .Parameters.Add("@chkIODHoliday_Sunday", SqlDbType.Bit, 1).Value = _chkIODHoliday_Sunday
                .Parameters.Add("@chkIODHoliday_Special", SqlDbType.Bit, 1).Value = _chkIODHoliday_Special
                .Parameters.Add("@chkIODHoliday_CustomerConfig", SqlDbType.Bit, 1).Value = _chkIODHoliday_CustomerConfig
                .Parameters.Add("@KPI_Delivery", SqlDbType.Float, 15).Value = _KPI_Delivery
                .Parameters.Add("@KPI_Delivery_Unit", SqlDbType.Int, 10).Value = _KPI_Delivery_Unit
                .Parameters.Add("@KPI_POD", SqlDbType.Float, 15).Value = _KPI_POD
                .Parameters.Add("@KPI_POD_Unit", SqlDbType.Int, 10).Value = _KPI_POD_Unit
                .Parameters.Add("@KPI_GR", SqlDbType.Float, 15).Value = _KPI_GR
                .Parameters.Add("@KPI_GR_Unit", SqlDbType.Int, 10).Value = _KPI_GR_Unit
                .Parameters.Add("@KPI_IOD", SqlDbType.Float, 15).Value = _KPI_IOD
                .Parameters.Add("@KPI_IOD_Unit", SqlDbType.Int, 10).Value = _KPI_IOD_Unit
                .Parameters.Add("@KPI_ProductDamage", SqlDbType.Float, 15).Value = _KPI_ProductDamage
                .Parameters.Add("@KPI_ProductDamage_Unit", SqlDbType.Int, 10).Value = _KPI_ProductDamage_Unit
                .Parameters.Add("@KPI_ProductLost", SqlDbType.Float, 15).Value = _KPI_ProductLost
                .Parameters.Add("@KPI_ProductLost_Unit", SqlDbType.Int, 10).Value = _KPI_ProductLost_Unit
                .Parameters.Add("@KPI_BillDamage", SqlDbType.Float, 15).Value = _KPI_BillDamage
                .Parameters.Add("@KPI_BillDamage_Unit", SqlDbType.Int, 10).Value = _KPI_BillDamage_Unit
                .Parameters.Add("@KPI_BillLost", SqlDbType.Float, 15).Value = _KPI_BillLost
                .Parameters.Add("@KPI_BillLost_Unit", SqlDbType.Int, 10).Value = _KPI_BillLost_Unit
                ' Update writes KPI_CustomerComplaint but has no SET item for
                ' KPI_CustomerComplaint_Unit. _KPI_BillLost_Unit_Unit is not sent by this method
                ' at all.
                .Parameters.Add("@KPI_CustomerComplaint", SqlDbType.Int, 10).Value = _KPI_CustomerComplaint
                .Parameters.Add("@Remark_ProductDamage", SqlDbType.VarChar, 1000).Value = _Remark_ProductDamage
                .Parameters.Add("@Remark_ProductLost", SqlDbType.VarChar, 1000).Value = _Remark_ProductLost
                .Parameters.Add("@Flo1", SqlDbType.Float, 15).Value = _Flo1
                .Parameters.Add("@Flo2", SqlDbType.Float, 15).Value = _Flo2
                .Parameters.Add("@Flo3", SqlDbType.Float, 15).Value = _Flo3
                .Parameters.Add("@Flo4", SqlDbType.Float, 15).Value = _Flo4
                .Parameters.Add("@Flo5", SqlDbType.Float, 15).Value = _Flo5
                .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = _Str1
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = _Str2
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = _Str3
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = _Str4
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = _Str5
                ' As in Insert, update_by and update_branch come from W_Module. update_date is
                ' taken from the server clock by getdate(), so the update_by, update_branch and
                ' update_date properties are not used.
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@update_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
                ' Every update writes status_id 0 whatever the status_id property holds. So
                ' updating a row that Delete marked -1 makes it visible again to both readers.
                .Parameters.Add("@status_id", SqlDbType.Int, 10).Value = 0

            End With
            SetSQLString = strQuery
            SetCommandType = enuCommandType.ctSQLString
            SetEXEC_TYPE = EXEC.NonQuery

            Me.connectDB()
            ' This method does not check how many rows the UPDATE changed. A key that matches no
            ' row therefore raises no error here and simply leaves the table as it was.
            Me.EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            ' As after Insert, DataTable is Nothing once this method returns, whether or not the
            ' update succeeded.
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub


    ''' <summary>
    ''' Soft-deletes the row whose key is in CustomerTransportKPI_Index; no other property is read.
    ''' </summary>
    Public Sub Delete()
        Dim strQuery As String = ""

        Try

            ' Delete only sets status_id to -1. The row stays in the table and the two readers
            ' skip it from then on. Single quotes in the key are doubled so the value stays inside
            ' the SQL string literal.
            strQuery = " UPDATE ms_CustomerTransportKPI SET Status_Id=-1 WHERE CustomerTransportKPI_Index='" & Replace(_CustomerTransportKPI_Index, "'", "''") & "'"
            ' Example: a key of K'1 gives WHERE CustomerTransportKPI_Index='K''1', which the
            ' server reads back as K'1. The key is built into the text rather than passed as a
            ' parameter, and no parameters are cleared or added here.
            SetSQLString = strQuery
            ' Only the status column changes. update_by, update_date and update_branch keep the
            ' values from the last Update, so the row does not record who deleted it or when.
            SetCommandType = enuCommandType.ctSQLString
            SetEXEC_TYPE = EXEC.NonQuery

            Me.connectDB()
            ' Running Delete on a key that is already -1, or on a key that no row has, changes
            ' nothing visible, and this method does not report how many rows matched.
            Me.EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            ' Runs after a failed command too, so the connection is not left open.
            Me.disconnectDB()
        End Try

    End Sub


End Class
