' Keeps one transport manifest's column values in private fields exposed as properties, reads
' manifest, sales-order and status lists from SQL Server views, and writes the manifest back with
' parameterized INSERT and UPDATE statements. Readers leave their rows in the DataTable property,
' and the two check functions leave their value in ScalarOutput. The gate methods Manifest_InGate,
' TransportManifest_ToDC and Manifest_ReturnGate, plus Update_MoveItemTransportManifest, each run
' several updates under one SqlTransaction. That way tb_TransportManifest, tb_SalesOrder and
' tb_SalesOrderTrip change together or not at all. Every query runs on the inherited
' SQLServerCommand, and methods that bind values reset its parameter list first. Most methods then
' follow setSQLString, connectDB, an EXEC_ call and disConnectDB in that order. Callers set the
' properties a write needs (at least TransportManifest_Index and Status) before calling it.
Imports WMS_STD_Formula
Imports WMS_STD_Formula.W_Module
Imports System.Data.SqlClient
Imports System.Text
''' <summary>
''' All SQL goes through members inherited from DBType_SQLServer: SQLServerCommand, setSQLString,
''' connectDB, EXEC_DataAdapter, EXEC_Command, getDataTable, getScalarOutput, Connection,
''' DataAdapter and DS. One instance therefore owns one command object, and two calls interleaved on
''' the same instance would overwrite each other's SQL text and parameters.
''' </summary>
Public Class tb_TransportManifest
    Inherits DBType_SQLServer

    ''' <summary>
    ''' Result of the most recent reader method. Insert, Update and Delete set it to Nothing in
    ''' their Finally blocks, so the DataTable property returns Nothing after a write until another
    ''' reader runs.
    ''' </summary>
    Private _dataTable As New DataTable
    ''' <summary>
    ''' Filled from getScalarOutput by chkVehicle_Manifest and chkKPI_SalesOrder; no other method
    ''' changes it.
    ''' </summary>
    Private _scalarOutput As String = ""

    ''' <summary>
    ''' Key of the manifest row. Update, UPDATE_STATUS, Delete and the gate methods use it in their
    ''' WHERE clause, and the gate methods also use it to find related sales orders through
    ''' tb_TransportManifestItem. It is bound as VarChar(13), so longer values would be cut to that
    ''' width by the parameter size.
    ''' </summary>
    Private _TransportManifest_Index As String = ""
    ''' <summary>
    ''' Read only by Update_MoveItemTransportManifest, which uses it to move one
    ''' tb_TransportManifestItem row and to relink the matching tb_SalesOrderTrip row.
    ''' </summary>
    Private _TransportManifestItem_Index As String = ""
    ''' <summary>
    ''' Read only by Update_MoveItemTransportManifest as the key of the tb_SalesOrderTrip row it
    ''' relinks.
    ''' </summary>
    Private _SalesOrderTrip_Index As String = ""
    Private _TransportManifest_No As String = ""
    ''' <summary>
    ''' Date fields start at Now() taken when the instance is built. A manifest inserted without
    ''' setting them therefore stores the construction time, not NULL. Insert and Update send NULL
    ''' for a Time_ column only when that field equals Nothing, which for a Date means
    ''' DateTime.MinValue.
    ''' </summary>
    Private _TransportManifest_Date As Date = Now()
    ''' <summary>
    ''' Written as Trip_Sequence by Insert and Update.
    ''' </summary>
    Private _Trip_Sequence As Integer = 0
    Private _Trip_Description As String = ""
    Private _DocumentType_Index As String = ""
    Private _TransportJobType_Index As String = ""
    ''' <summary>
    ''' These six flags default to True, so Insert writes 1 into IsInternalVehicle,
    ''' IsContainerHaulage, IsMultiDrop, IsMilkRun, Has_Backhaul and Has_PickupReturnItem unless the
    ''' caller sets them to False first.
    ''' </summary>
    Private _IsInternalVehicle As Boolean = True
    Private _IsContainerHaulage As Boolean = True
    Private _IsMultiDrop As Boolean = True
    Private _IsMilkRun As Boolean = True
    Private _Has_Backhaul As Boolean = True
    Private _Has_PickupReturnItem As Boolean = True
    Private _Vehicle_Index As String = ""
    Private _VehicleType_Index As String = ""
    Private _Vehicle_License_No As String = ""
    Private _Tail_License_No As String = ""
    Private _Customer_Index As String = ""
    Private _Customer_Receive_Location_Index As String = ""
    Private _Customer_Shipping_Index As String = ""
    Private _Customer_Shipping_Location_Index As String = ""
    Private _Department_Index As String = ""
    Private _DistributionCenter_Index As String = ""
    ''' <summary>
    ''' Transport_From and Transport_To are bound as VarChar(500), wider than the VarChar(13) used
    ''' for the index columns.
    ''' </summary>
    Private _Transport_From As String = ""
    Private _Transport_To As String = ""
    Private _Route_Index As String = ""
    Private _SubRoute_Index As String = ""
    Private _HandlingType_Index As String = ""
    ''' <summary>
    ''' Two container slots, each with its own number, size index and seal number, written side by
    ''' side by Insert and Update.
    ''' </summary>
    Private _Container_No1 As String = ""
    Private _Container_No2 As String = ""
    Private _Container_Size_Index1 As String = ""
    Private _Container_Size_Index2 As String = ""
    Private _ContainerSeal_No1 As String = ""
    Private _ContainerSeal_No2 As String = ""
    Private _Booking_No As String = ""
    Private _Comment As String = ""
    ''' <summary>
    ''' Fuel figures are stored exactly as given. Nothing in this class multiplies volume by unit
    ''' price, so a caller wanting Trip_Petro_Amount or Trip_Gas_Amount to match must compute it
    ''' before Insert or Update.
    ''' </summary>
    Private _Trip_Petro_Mile As Integer = 0
    Private _Trip_Petro_Volume As Double = 0
    Private _Trip_Petro_UnitPrice As Double = 0
    Private _Trip_Petro_Amount As Double = 0
    Private _Trip_Gas_Mile As Integer = 0
    Private _Trip_Gas_Volume As Double = 0
    Private _Trip_Gas_UnitPrice As Double = 0
    Private _Trip_Gas_Amount As Double = 0
    ''' <summary>
    ''' Trip event times. Besides Insert and Update, three methods write single ones.
    ''' Manifest_InGate writes Time_SourceOutGate, TransportManifest_ToDC writes
    ''' Time_DestinationInGate, and Manifest_ReturnGate writes Time_ReturnTruckInGate; each also
    ''' copies its value onto the related sales-order rows.
    ''' </summary>
    Private _Time_OutToPickup As Date = Now()
    Private _Time_SourceInGate As Date = Now()
    Private _Time_SourceLoadStart As Date = Now()
    Private _Time_SourceLoadFinish As Date = Now()
    Private _Time_SourceOutGate As Date = Now()
    Private _Time_DestinationInGate As Date = Now()
    Private _Time_DestinationUnloadStart As Date = Now()
    Private _Time_DestinationUnloadFinish As Date = Now()
    Private _Time_DestinationOutGate As Date = Now()
    Private _Time_ReturnTruckInGate As Date = Now()
    Private _Time_ReturnTruckUnloadStart As Date = Now()
    Private _Time_ReturnTruckUnloadFinish As Date = Now()
    Private _Time_ReturnTruckOutGate As Date = Now()
    ''' <summary>
    ''' Odometer readings. Manifest_InGate writes Mile_AtSource, TransportManifest_ToDC writes
    ''' Mile_AtDestination and Manifest_ReturnGate writes Mile_Return, alongside the matching time.
    ''' </summary>
    Private _Mile_OutToPickup As Integer = 0
    Private _Mile_AtSource As Integer = 0
    Private _Mile_AtDestination As Integer = 0
    Private _Mile_Return As Integer = 0
    ''' <summary>
    ''' Insert and Update bind WV_UserName and WV_Branch_ID as the audit user and branch and use
    ''' getdate() for the dates. Values set through the add_ and update_ properties are therefore
    ''' not what gets stored.
    ''' </summary>
    Private _add_by As String = ""
    Private _add_date As Date = Now()
    Private _add_branch As Integer = 0
    Private _update_by As String = ""
    Private _update_date As Date = Now()
    Private _update_branch As Integer = 0
    Private _cancel_by As String = ""
    Private _cancel_date As Date = Now()
    Private _cancel_branch As Integer = 0
    ''' <summary>
    ''' Free-text columns bound as NVarChar. Str1 to Str8 take 100 characters, Str9 and Str10 take
    ''' 2000. Manifest_InGate relies on tb_Withdraw.Str1 holding a manifest index to find withdraw
    ''' rows, so that column carries a link rather than free text.
    ''' </summary>
    Private _Str1 As String = ""
    Private _Str2 As String = ""
    Private _Str3 As String = ""
    Private _Str4 As String = ""
    Private _Str5 As String = ""
    Private _Str6 As String = ""
    Private _Str7 As String = ""
    Private _Str8 As String = ""
    Private _Str9 As String = ""
    Private _Str10 As String = ""
    Private _SalesOrder_Index As String = ""
    ''' <summary>
    ''' Starts at 1. Insert, Update and every gate method write this number to
    ''' tb_TransportManifest.Status, and most gate methods also copy it to Status_Manifest on
    ''' tb_SalesOrderTrip.
    ''' </summary>
    Private _Status As Integer = 1
    Private _TruckStaff_Index As String = ""
    Private _Driver_Index As String = ""
    ''' <summary>
    ''' The weights and the two Time_Truck_ values are written only by Manifest_InGate when called
    ''' with 0.
    ''' </summary>
    Private _Weight_Truck_NoLoad As Double = 0
    Private _Weight_Truck_FullLoad As Double = 0
    Private _Time_Truck_NoLoad As Date = Now()
    Private _Time_Truck_FullLoad As Date = Now()
    Private _Worker As Integer = 0
    Private _Carrier_Index As String = ""
    Private _TotalTransportPaid As Double = 0
    Private _TotalTransportCharged As Double = 0
    Private _IsSubManifest As Integer = 0
    Private _DriverPaidAmount As Double = 0

    Private _isTransportCharged As Boolean = False
    Private _isTransportPaid As Boolean = False
    Private _isSpecialCase As Boolean = False
    Private _isTripTime1 As Boolean = False
    Private _isTripTime2 As Boolean = False
    ''' <summary>
    ''' Operation kinds numbered from 0: ADDNEW=0, UPDATE=1, DELETE=2, SEARCH=3, NULL=4. The later
    ''' names are aliases: Insert equals ADDNEW, and GetDetail, Data, Preview, READ_DELIVERY_RESULT
    ''' and tructManifest all equal SEARCH, so they compare equal to it and to each other.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
        Insert = ADDNEW
        GetDetail = SEARCH
        Data = SEARCH
        Preview = SEARCH
        READ_DELIVERY_RESULT = SEARCH
        tructManifest = SEARCH
    End Enum
    ''' <summary>
    ''' Set by the constructor that takes an enuOperation_Type. With the parameterless constructor
    ''' it keeps the default 0, which is ADDNEW.
    ''' </summary>
    Private objStatus As enuOperation_Type
    ''' <summary>
    ''' Rows of the last reader call, or Nothing after a write. getFieldConfig also returns the same
    ''' table directly.
    ''' </summary>
    ReadOnly Property DataTable As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    ''' <summary>
    ''' Text from the last scalar check. chkVehicle_Manifest turns a Nothing result into an empty
    ''' string before returning, but this field keeps what getScalarOutput gave.
    ''' </summary>
    ReadOnly Property ScalarOutput As String
        Get
            Return _scalarOutput
        End Get
    End Property

    Property TransportManifest_Index() As String
        Get
            Return _TransportManifest_Index
        End Get
        Set(ByVal Value As String)
            _TransportManifest_Index = Value
        End Set


    End Property

    ''' <summary>
    ''' Item key used with SalesOrderTrip_Index when an item is moved to another manifest.
    ''' </summary>
    Property TransportManifestItem_Index() As String
        Get
            Return _TransportManifestItem_Index
        End Get
        Set(ByVal Value As String)
            _TransportManifestItem_Index = Value
        End Set


    End Property

    Property SalesOrderTrip_Index() As String
        Get
            Return _SalesOrderTrip_Index
        End Get
        Set(ByVal Value As String)
            _SalesOrderTrip_Index = Value
        End Set


    End Property
    Property TruckStaff_Index() As String
        Get
            Return _TruckStaff_Index
        End Get
        Set(ByVal Value As String)
            _TruckStaff_Index = Value
        End Set

    End Property

    Property Driver_Index() As String
        Get
            Return _Driver_Index
        End Get
        Set(ByVal Value As String)
            _Driver_Index = Value
        End Set

    End Property

    Property Carrier_Index() As String
        Get
            Return _Carrier_Index
        End Get
        Set(ByVal Value As String)
            _Carrier_Index = Value
        End Set

    End Property

    Property TransportManifest_No() As String
        Get
            Return _TransportManifest_No
        End Get
        Set(ByVal Value As String)
            _TransportManifest_No = Value
        End Set


    End Property

    ''' <summary>
    ''' Bound by Insert and Update with no Nothing check, unlike the Time_ properties, so a MinValue
    ''' date here is sent as a real date.
    ''' </summary>
    Property TransportManifest_Date() As Date
        Get
            Return _TransportManifest_Date
        End Get
        Set(ByVal Value As Date)
            _TransportManifest_Date = Value
        End Set


    End Property

    Property Trip_Sequence() As Integer
        Get
            Return _Trip_Sequence
        End Get
        Set(ByVal Value As Integer)
            _Trip_Sequence = Value
        End Set


    End Property

    Property Trip_Description() As String
        Get
            Return _Trip_Description
        End Get
        Set(ByVal Value As String)
            _Trip_Description = Value
        End Set


    End Property

    Property DocumentType_Index() As String
        Get
            Return _DocumentType_Index
        End Get
        Set(ByVal Value As String)
            _DocumentType_Index = Value
        End Set


    End Property

    Property TransportJobType_Index() As String
        Get
            Return _TransportJobType_Index
        End Get
        Set(ByVal Value As String)
            _TransportJobType_Index = Value
        End Set


    End Property

    Property IsInternalVehicle() As Boolean
        Get
            Return _IsInternalVehicle
        End Get
        Set(ByVal Value As Boolean)
            _IsInternalVehicle = Value
        End Set


    End Property

    Property IsContainerHaulage() As Boolean
        Get
            Return _IsContainerHaulage
        End Get
        Set(ByVal Value As Boolean)
            _IsContainerHaulage = Value
        End Set


    End Property

    Property IsMultiDrop() As Boolean
        Get
            Return _IsMultiDrop
        End Get
        Set(ByVal Value As Boolean)
            _IsMultiDrop = Value
        End Set


    End Property

    Property IsMilkRun() As Boolean
        Get
            Return _IsMilkRun
        End Get
        Set(ByVal Value As Boolean)
            _IsMilkRun = Value
        End Set


    End Property

    Property Has_Backhaul() As Boolean
        Get
            Return _Has_Backhaul
        End Get
        Set(ByVal Value As Boolean)
            _Has_Backhaul = Value
        End Set


    End Property

    Property Has_PickupReturnItem() As Boolean
        Get
            Return _Has_PickupReturnItem
        End Get
        Set(ByVal Value As Boolean)
            _Has_PickupReturnItem = Value
        End Set


    End Property

    Property Vehicle_Index() As String
        Get
            Return _Vehicle_Index
        End Get
        Set(ByVal Value As String)
            _Vehicle_Index = Value
        End Set


    End Property

    Property VehicleType_Index() As String
        Get
            Return _VehicleType_Index
        End Get
        Set(ByVal Value As String)
            _VehicleType_Index = Value
        End Set


    End Property

    Property Vehicle_License_No() As String
        Get
            Return _Vehicle_License_No
        End Get
        Set(ByVal Value As String)
            _Vehicle_License_No = Value
        End Set


    End Property

    Property Tail_License_No() As String
        Get
            Return _Tail_License_No
        End Get
        Set(ByVal Value As String)
            _Tail_License_No = Value
        End Set


    End Property

    Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal Value As String)
            _Customer_Index = Value
        End Set


    End Property

    Property Customer_Receive_Location_Index() As String
        Get
            Return _Customer_Receive_Location_Index
        End Get
        Set(ByVal Value As String)
            _Customer_Receive_Location_Index = Value
        End Set


    End Property

    Property Customer_Shipping_Index() As String
        Get
            Return _Customer_Shipping_Index
        End Get
        Set(ByVal Value As String)
            _Customer_Shipping_Index = Value
        End Set


    End Property

    Property Customer_Shipping_Location_Index() As String
        Get
            Return _Customer_Shipping_Location_Index
        End Get
        Set(ByVal Value As String)
            _Customer_Shipping_Location_Index = Value
        End Set


    End Property

    Property Department_Index() As String
        Get
            Return _Department_Index
        End Get
        Set(ByVal Value As String)
            _Department_Index = Value
        End Set


    End Property

    Property DistributionCenter_Index() As String
        Get
            Return _DistributionCenter_Index
        End Get
        Set(ByVal Value As String)
            _DistributionCenter_Index = Value
        End Set


    End Property

    Property Transport_From() As String
        Get
            Return _Transport_From
        End Get
        Set(ByVal Value As String)
            _Transport_From = Value
        End Set


    End Property

    Property Transport_To() As String
        Get
            Return _Transport_To
        End Get
        Set(ByVal Value As String)
            _Transport_To = Value
        End Set


    End Property

    Property Route_Index() As String
        Get
            Return _Route_Index
        End Get
        Set(ByVal Value As String)
            _Route_Index = Value
        End Set


    End Property

    Property SubRoute_Index() As String
        Get
            Return _SubRoute_Index
        End Get
        Set(ByVal Value As String)
            _SubRoute_Index = Value
        End Set


    End Property

    Property HandlingType_Index() As String
        Get
            Return _HandlingType_Index
        End Get
        Set(ByVal Value As String)
            _HandlingType_Index = Value
        End Set


    End Property

    Property Container_No1() As String
        Get
            Return _Container_No1
        End Get
        Set(ByVal Value As String)
            _Container_No1 = Value
        End Set


    End Property

    Property Container_No2() As String
        Get
            Return _Container_No2
        End Get
        Set(ByVal Value As String)
            _Container_No2 = Value
        End Set


    End Property

    Property Container_Size_Index1() As String
        Get
            Return _Container_Size_Index1
        End Get
        Set(ByVal Value As String)
            _Container_Size_Index1 = Value
        End Set


    End Property

    Property Container_Size_Index2() As String
        Get
            Return _Container_Size_Index2
        End Get
        Set(ByVal Value As String)
            _Container_Size_Index2 = Value
        End Set


    End Property

    Property ContainerSeal_No1() As String
        Get
            Return _ContainerSeal_No1
        End Get
        Set(ByVal Value As String)
            _ContainerSeal_No1 = Value
        End Set


    End Property

    Property ContainerSeal_No2() As String
        Get
            Return _ContainerSeal_No2
        End Get
        Set(ByVal Value As String)
            _ContainerSeal_No2 = Value
        End Set


    End Property

    Property Booking_No() As String
        Get
            Return _Booking_No
        End Get
        Set(ByVal Value As String)
            _Booking_No = Value
        End Set


    End Property

    Property Comment() As String
        Get
            Return _Comment
        End Get
        Set(ByVal Value As String)
            _Comment = Value
        End Set


    End Property

    Property Trip_Petro_Mile() As Integer
        Get
            Return _Trip_Petro_Mile
        End Get
        Set(ByVal Value As Integer)
            _Trip_Petro_Mile = Value
        End Set


    End Property

    Property Trip_Petro_Volume() As Double
        Get
            Return _Trip_Petro_Volume
        End Get
        Set(ByVal Value As Double)
            _Trip_Petro_Volume = Value
        End Set


    End Property

    Property Trip_Petro_UnitPrice() As Double
        Get
            Return _Trip_Petro_UnitPrice
        End Get
        Set(ByVal Value As Double)
            _Trip_Petro_UnitPrice = Value
        End Set


    End Property

    Property Trip_Petro_Amount() As Double
        Get
            Return _Trip_Petro_Amount
        End Get
        Set(ByVal Value As Double)
            _Trip_Petro_Amount = Value
        End Set


    End Property

    Property Trip_Gas_Mile() As Integer
        Get
            Return _Trip_Gas_Mile
        End Get
        Set(ByVal Value As Integer)
            _Trip_Gas_Mile = Value
        End Set


    End Property

    Property Trip_Gas_Volume() As Double
        Get
            Return _Trip_Gas_Volume
        End Get
        Set(ByVal Value As Double)
            _Trip_Gas_Volume = Value
        End Set


    End Property

    Property Trip_Gas_UnitPrice() As Double
        Get
            Return _Trip_Gas_UnitPrice
        End Get
        Set(ByVal Value As Double)
            _Trip_Gas_UnitPrice = Value
        End Set


    End Property

    Property Trip_Gas_Amount() As Double
        Get
            Return _Trip_Gas_Amount
        End Get
        Set(ByVal Value As Double)
            _Trip_Gas_Amount = Value
        End Set


    End Property

    Property Time_OutToPickup() As Date
        Get
            Return _Time_OutToPickup
        End Get
        Set(ByVal Value As Date)
            _Time_OutToPickup = Value
        End Set


    End Property

    Property Time_SourceInGate() As Date
        Get
            Return _Time_SourceInGate
        End Get
        Set(ByVal Value As Date)
            _Time_SourceInGate = Value
        End Set


    End Property

    Property Time_SourceLoadStart() As Date
        Get
            Return _Time_SourceLoadStart
        End Get
        Set(ByVal Value As Date)
            _Time_SourceLoadStart = Value
        End Set


    End Property

    Property Time_SourceLoadFinish() As Date
        Get
            Return _Time_SourceLoadFinish
        End Get
        Set(ByVal Value As Date)
            _Time_SourceLoadFinish = Value
        End Set


    End Property

    ''' <summary>
    ''' Manifest_InGate writes this value to the manifest and also uses it as Time_DocTripConfirmed
    ''' on tb_SalesOrder and tb_SalesOrderTrip.
    ''' </summary>
    Property Time_SourceOutGate() As Date
        Get
            Return _Time_SourceOutGate
        End Get
        Set(ByVal Value As Date)
            _Time_SourceOutGate = Value
        End Set


    End Property

    ''' <summary>
    ''' TransportManifest_ToDC copies this one value into three places. It goes to the manifest's
    ''' Time_DestinationInGate, to the trip's Time_DeliveryToDC or Time_DeliveryToDestination, and
    ''' to the sales order's Time_DeliveryToDestination.
    ''' </summary>
    Property Time_DestinationInGate() As Date
        Get
            Return _Time_DestinationInGate
        End Get
        Set(ByVal Value As Date)
            _Time_DestinationInGate = Value
        End Set


    End Property

    Property Time_DestinationUnloadStart() As Date
        Get
            Return _Time_DestinationUnloadStart
        End Get
        Set(ByVal Value As Date)
            _Time_DestinationUnloadStart = Value
        End Set


    End Property

    Property Time_DestinationUnloadFinish() As Date
        Get
            Return _Time_DestinationUnloadFinish
        End Get
        Set(ByVal Value As Date)
            _Time_DestinationUnloadFinish = Value
        End Set


    End Property

    Property Time_DestinationOutGate() As Date
        Get
            Return _Time_DestinationOutGate
        End Get
        Set(ByVal Value As Date)
            _Time_DestinationOutGate = Value
        End Set


    End Property

    ''' <summary>
    ''' Manifest_ReturnGate writes this to the manifest and also stores it as
    ''' Time_DocReturnedToSource on the related tb_SalesOrder rows.
    ''' </summary>
    Property Time_ReturnTruckInGate() As Date
        Get
            Return _Time_ReturnTruckInGate
        End Get
        Set(ByVal Value As Date)
            _Time_ReturnTruckInGate = Value
        End Set


    End Property

    Property Time_ReturnTruckUnloadStart() As Date
        Get
            Return _Time_ReturnTruckUnloadStart
        End Get
        Set(ByVal Value As Date)
            _Time_ReturnTruckUnloadStart = Value
        End Set


    End Property

    Property Time_ReturnTruckUnloadFinish() As Date
        Get
            Return _Time_ReturnTruckUnloadFinish
        End Get
        Set(ByVal Value As Date)
            _Time_ReturnTruckUnloadFinish = Value
        End Set


    End Property

    Property Time_ReturnTruckOutGate() As Date
        Get
            Return _Time_ReturnTruckOutGate
        End Get
        Set(ByVal Value As Date)
            _Time_ReturnTruckOutGate = Value
        End Set


    End Property

    Property Mile_OutToPickup() As Integer
        Get
            Return _Mile_OutToPickup
        End Get
        Set(ByVal Value As Integer)
            _Mile_OutToPickup = Value
        End Set


    End Property

    Property Mile_AtSource() As Integer
        Get
            Return _Mile_AtSource
        End Get
        Set(ByVal Value As Integer)
            _Mile_AtSource = Value
        End Set


    End Property

    Property Mile_AtDestination() As Integer
        Get
            Return _Mile_AtDestination
        End Get
        Set(ByVal Value As Integer)
            _Mile_AtDestination = Value
        End Set


    End Property

    Property Mile_Return() As Integer
        Get
            Return _Mile_Return
        End Get
        Set(ByVal Value As Integer)
            _Mile_Return = Value
        End Set


    End Property

    Property add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set


    End Property

    Property add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal Value As Date)
            _add_date = Value
        End Set


    End Property

    Property add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set


    End Property

    Property update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set


    End Property

    Property update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal Value As Date)
            _update_date = Value
        End Set


    End Property

    Property update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Integer)
            _update_branch = Value
        End Set


    End Property

    Property cancel_by() As String
        Get
            Return _cancel_by
        End Get
        Set(ByVal Value As String)
            _cancel_by = Value
        End Set


    End Property

    Property cancel_date() As Date
        Get
            Return _cancel_date
        End Get
        Set(ByVal Value As Date)
            _cancel_date = Value
        End Set


    End Property

    Property cancel_branch() As Integer
        Get
            Return _cancel_branch
        End Get
        Set(ByVal Value As Integer)
            _cancel_branch = Value
        End Set


    End Property

    Property Str1() As String
        Get
            Return _Str1
        End Get
        Set(ByVal Value As String)
            _Str1 = Value
        End Set


    End Property

    Property Str2() As String
        Get
            Return _Str2
        End Get
        Set(ByVal Value As String)
            _Str2 = Value
        End Set


    End Property

    Property Str3() As String
        Get
            Return _Str3
        End Get
        Set(ByVal Value As String)
            _Str3 = Value
        End Set


    End Property

    Property Str4() As String
        Get
            Return _Str4
        End Get
        Set(ByVal Value As String)
            _Str4 = Value
        End Set


    End Property

    Property Str5() As String
        Get
            Return _Str5
        End Get
        Set(ByVal Value As String)
            _Str5 = Value
        End Set


    End Property

    Property Str6() As String
        Get
            Return _Str6
        End Get
        Set(ByVal Value As String)
            _Str6 = Value
        End Set


    End Property

    Property Str7() As String
        Get
            Return _Str7
        End Get
        Set(ByVal Value As String)
            _Str7 = Value
        End Set


    End Property

    Property Str8() As String
        Get
            Return _Str8
        End Get
        Set(ByVal Value As String)
            _Str8 = Value
        End Set


    End Property

    Property Str9() As String
        Get
            Return _Str9
        End Get
        Set(ByVal Value As String)
            _Str9 = Value
        End Set


    End Property

    Property Str10() As String
        Get
            Return _Str10
        End Get
        Set(ByVal Value As String)
            _Str10 = Value
        End Set


    End Property

    Property SalesOrder_Index() As String
        Get
            Return _SalesOrder_Index
        End Get
        Set(ByVal Value As String)
            _SalesOrder_Index = Value
        End Set


    End Property

    ''' <summary>
    ''' Target status for the next write. Set it before calling Insert, Update or a gate method,
    ''' since each copies it into the rows it touches.
    ''' </summary>
    Property Status() As Integer
        Get
            Return _Status
        End Get
        Set(ByVal Value As Integer)
            _Status = Value
        End Set


    End Property

    Property IsSubManifest() As Integer
        Get
            Return _IsSubManifest
        End Get
        Set(ByVal Value As Integer)
            _IsSubManifest = Value
        End Set


    End Property

    ''' <summary>
    ''' Paired with Weight_Truck_NoLoad and the two Time_Truck_ properties; Manifest_InGate with 0
    ''' writes all four together.
    ''' </summary>
    Property Weight_Truck_FullLoad() As Double
        Get
            Return _Weight_Truck_FullLoad
        End Get
        Set(ByVal Value As Double)
            _Weight_Truck_FullLoad = Value
        End Set


    End Property

    Property Weight_Truck_NoLoad() As Double
        Get
            Return _Weight_Truck_NoLoad
        End Get
        Set(ByVal Value As Double)
            _Weight_Truck_NoLoad = Value
        End Set


    End Property

    Property Time_Truck_NoLoad() As Date
        Get
            Return _Time_Truck_NoLoad
        End Get
        Set(ByVal Value As Date)
            _Time_Truck_NoLoad = Value
        End Set


    End Property

    Property Time_Truck_FullLoad() As Date
        Get
            Return _Time_Truck_FullLoad
        End Get
        Set(ByVal Value As Date)
            _Time_Truck_FullLoad = Value
        End Set


    End Property

    Property Worker() As Integer
        Get
            Return _Worker
        End Get
        Set(ByVal Value As Integer)
            _Worker = Value
        End Set


    End Property

    Property TotalTransportPaid() As Double
        Get
            Return _TotalTransportPaid
        End Get
        Set(ByVal Value As Double)
            _TotalTransportPaid = Value
        End Set


    End Property
    Property TotalTransportCharged() As Double
        Get
            Return _TotalTransportCharged
        End Get
        Set(ByVal Value As Double)
            _TotalTransportCharged = Value
        End Set


    End Property
    Property DriverPaidAmount() As Double
        Get
            Return _DriverPaidAmount
        End Get
        Set(ByVal Value As Double)
            _DriverPaidAmount = Value
        End Set


    End Property
    Property isTransportCharged() As Boolean
        Get
            Return _isTransportCharged
        End Get
        Set(ByVal Value As Boolean)
            _isTransportCharged = Value
        End Set


    End Property

    Property isTransportPaid() As Boolean
        Get
            Return _isTransportPaid
        End Get
        Set(ByVal Value As Boolean)
            _isTransportPaid = Value
        End Set


    End Property

    Property isSpecialCase() As Boolean
        Get
            Return _isSpecialCase
        End Get
        Set(ByVal Value As Boolean)
            _isSpecialCase = Value
        End Set

    End Property
    Property isTripTime1() As Boolean
        Get
            Return _isTripTime1
        End Get
        Set(ByVal Value As Boolean)
            _isTripTime1 = Value
        End Set

    End Property
    Property isTripTime2() As Boolean
        Get
            Return _isTripTime2
        End Get
        Set(ByVal Value As Boolean)
            _isTripTime2 = Value
        End Set

    End Property
    ''' <summary>
    ''' Leaves objStatus at 0 (ADDNEW).
    ''' </summary>
    Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Records which operation the caller intends; the value is kept in objStatus.
    ''' </summary>
    Sub New(ByVal Operation_Type As enuOperation_Type)
        MyBase.New()
        objStatus = Operation_Type

    End Sub
    ''' <summary>
    ''' Loads sales orders ready to be put on a truck from VIEW_SO_TruckLoad into DataTable. Two
    ''' computed columns come first: chkSelect, the same bit on every row, and Count, 0 on every
    ''' row. After them come the view's own columns. Status filtering depends on isSubManifest, and
    ''' Process_Id adds an optional match.
    ''' </summary>
    Sub getSO_Totruck(ByVal WhereString As String, ByVal isSubManifest As Integer, ByVal Process_Id As String, ByVal selectItem As Boolean)
        Dim strSQL As String = ""
        Try
            ' selectItem only sets the initial chkSelect value. For example, True returns every
            ' row already ticked (bit 1), and False returns every row unticked.
            Select Case selectItem
                Case False
                    strSQL = "select chkSelect=convert(bit,0),Count=convert(int,0),* from VIEW_SO_TruckLoad "
                Case True
                    strSQL = "select chkSelect=convert(bit,1),Count=convert(int,0),* from VIEW_SO_TruckLoad "
            End Select
            ' The 1=1 lets every later condition, including the caller's WhereString, start with
            ' AND without checking whether a WHERE clause already has a condition.
            strSQL &= " WHERE  1=1  "
            ' The collection is reset before @Process_Id is added, so the only parameter this
            ' query carries is @Process_Id.
            SQLServerCommand.Parameters.Clear()
            If Process_Id <> "" Then
                ' isnull maps a NULL Process_Id to 1, so rows with no process id are returned when
                ' the caller passes "1". For example, Process_Id "1" matches rows holding 1 and
                ' rows holding NULL, while "2" matches only rows holding 2.
                strSQL &= " and isnull(Process_Id,1) = @Process_Id"
                SQLServerCommand.Parameters.Add("@Process_Id", SqlDbType.VarChar).Value = Process_Id

            End If
            ' With 0, a row's Status_Manifest must be a status whose Despatch_Status flag is 1 in
            ' config_TransportDespatchStatus. With 1, the DespatchDc_Status flag is used instead.
            ' Any other value adds no status condition at all, not even the exclusion of -1 and 1.
            Select Case isSubManifest
                Case 0

                    strSQL &= "  and   Status_Manifest IN"
                    strSQL &= "       (SELECT     Status"

                    strSQL &= "  FROM  dbo.config_TransportDespatchStatus "
                    strSQL &= "             WHERE      Despatch_Status = 1) "
                    ' Drops sales orders whose own Status is -1 or 1, on top of the
                    ' manifest-status rule above.
                    strSQL &= " AND  Status not in (-1,1) "

                Case 1

                    strSQL &= "    and  Status_Manifest IN"
                    strSQL &= "          (SELECT     Status"
                    strSQL &= "      FROM dbo.config_TransportDespatchStatus "
                    strSQL &= "          WHERE      DespatchDc_Status = 1)"
                    strSQL &= " AND  Status not in (-1,1) "
            End Select

            ' WhereString is appended as raw SQL after all built conditions, so it must begin with
            ' AND (or be empty) to stay valid.
            setSQLString = strSQL & WhereString

            Call connectDB()
            Call EXEC_DataAdapter()
            ' Connect, fill, and copy into _dataTable; disConnectDB in Finally runs whether or not
            ' the fill succeeded.
            _dataTable = getDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disConnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Plain search over VIEW_SO_TruckLoad, without the chkSelect and Count columns or any status
    ''' rule. The caller's WhereString, starting with AND, is the only filter.
    ''' </summary>
    Sub getSearch_SO(ByVal WhereString As String)
        Dim strSQL As String = ""

        Try

            strSQL &= " select * from VIEW_SO_TruckLoad WHERE  1=1  "

            setSQLString = strSQL & WhereString

            Call connectDB()
            Call EXEC_DataAdapter()
            _dataTable = getDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disConnectDB()
        End Try

    End Sub
    ''' <summary>
    ''' Reads config_Transport rows whose IsUse is 0. It stores them in _dataTable and also returns
    ''' the same table, so callers may use either.
    ''' </summary>
    Function getFieldConfig() As DataTable
        Dim strSQL As String

        Try
            strSQL = " SELECT *    FROM   config_Transport  WHERE IsUse=0 "
            setSQLString = strSQL
            Call connectDB()
            Call EXEC_DataAdapter()
            _dataTable = getDataTable
            Return _dataTable
        Catch ex As Exception
            Throw ex
        Finally
            disConnectDB()
        End Try

    End Function
    ''' <summary>
    ''' Loads manifest lines for delivery-result entry from VIEW_TransportManifest_OnTruck. Lines
    ''' with Status_Id_Item -1 are excluded, and only manifests whose Status_Manifest is flagged
    ''' DeliveryResult_Status=1 in config_TransportDespatchStatus are returned. The caller's
    ''' strWhere is appended last.
    ''' </summary>
    Sub getTransportManifest_DeliveryRrsult(ByVal strWhere As String, ByVal Manifest_inStatus_Id As String, ByVal Process_Id As String)
        Dim strSQL As String = " "

        Try

            strSQL = " SELECT     * "
            strSQL &= "  FROM VIEW_TransportManifest_OnTruck "
            strSQL &= "    WHERE      Status_Id_Item <> -1 "

            SQLServerCommand.Parameters.Clear()
            If Process_Id <> "" Then
                ' Here a NULL Process_Id is treated as 10, so NULL rows match only when the caller
                ' passes "10". getSO_Totruck uses 1 for the same purpose.
                strSQL &= " and isnull(Process_Id,10) = @Process_Id"
                SQLServerCommand.Parameters.Add("@Process_Id", SqlDbType.VarChar).Value = Process_Id

            End If
            ' The allowed manifest statuses come from the config table at query time, so changing
            ' a DeliveryResult_Status flag there changes this result without code changes.
            strSQL &= "  and   Status_Manifest IN"
            strSQL &= "       (SELECT     Status"
            strSQL &= "  FROM  dbo.config_TransportDespatchStatus "
            strSQL &= "             WHERE      DeliveryResult_Status = 1)"

            setSQLString = strSQL & strWhere

            Call connectDB()
            Call EXEC_DataAdapter()
            _dataTable = getDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disConnectDB()
        End Try

    End Sub
    ''' <summary>
    ''' Loads on-truck manifest lines from VIEW_TransportManifest_OnTruck for one IsSubmanifest
    ''' value. Lines with Status_Id_Item -1 are skipped, an optional Process_Id applies, and
    ''' strWhere is appended last.
    ''' </summary>
    Sub getTransportManifest_OnTruck(ByVal strWhere As String, ByVal isSubManifest As Integer, ByVal Process_Id As String)
        Dim strSQL As String = " "

        Try

            strSQL = " SELECT     * "
            strSQL &= "  FROM VIEW_TransportManifest_OnTruck "
            ' isSubManifest is an Integer, so the text gets its digits directly. For example, 1
            ' yields "IsSubmanifest=1".
            strSQL &= "  WHERE    IsSubmanifest=" & isSubManifest
            strSQL &= "    AND    Status_Id_Item <> -1 "
            SQLServerCommand.Parameters.Clear()
            If Process_Id <> "" Then
                strSQL &= " and isnull(Process_Id,10) = @Process_Id"
                SQLServerCommand.Parameters.Add("@Process_Id", SqlDbType.VarChar).Value = Process_Id

            End If
            setSQLString = strSQL & strWhere

            Call connectDB()
            Call EXEC_DataAdapter()
            _dataTable = getDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disConnectDB()
        End Try

    End Sub
    ''' <summary>
    ''' Lists the process statuses of one fixed process id from VIEW_ProcessStatus where Show=1, in
    ''' Seq order. It is usually used to fill a status picker.
    ''' </summary>
    Sub getProcessSo_Status()
        Dim strSQL As String = ""
        Try
            strSQL = "  SELECT * "
            strSQL &= " FROM     VIEW_ProcessStatus "
            strSQL &= " WHERE Process_Id= 24  AND Show=1  "
            strSQL &= " ORDER BY Seq ASC "
            setSQLString = strSQL
            Call connectDB()
            Call EXEC_DataAdapter()
            _dataTable = getDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disConnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Reads the despatch statuses that are either flagged DeliveryResult_Status=1 or have Status
    ''' 5, ordered by Status. The OR means a status 5 row is included even when its flag is 0.
    ''' </summary>
    Sub getDeliveryResult_Status()
        Dim strSQL As String = " "

        Try

            strSQL = " SELECT     * "
            strSQL &= "  FROM config_TransportDespatchStatus "
            strSQL &= "  WHERE    DeliveryResult_Status = 1 or Status =5 order by Status "
            setSQLString = strSQL
            Call connectDB()

            Call EXEC_DataAdapter()
            _dataTable = getDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disConnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Loads all lines of one manifest for one IsSubmanifest value from
    ''' VIEW_TransportManifest_OnTruck. chkItemOnTruck is selected ahead of the other columns, and
    ''' rows are sorted by Customer_Shipping_Location_Index so drops to the same location sit
    ''' together.
    ''' </summary>
    Sub getTransportManifest_Detail(ByVal TransportManifest_Index As String, ByVal isSubManifest As Integer)
        Dim strSQL As String = " "

        Try

            strSQL = " SELECT    chkItemOnTruck, * "
            strSQL &= "  FROM VIEW_TransportManifest_OnTruck "
            strSQL &= "  WHERE TransportManifest_Index = @TransportManifest_Index "
            With SQLServerCommand.Parameters
                .Clear()
                ' If(…, "") turns a Nothing index into an empty string, so the parameter is never
                ' unset; an empty key then simply matches no manifest.
                .Add("@TransportManifest_Index", SqlDbType.VarChar, 13).Value = If(TransportManifest_Index, "")
            End With
            strSQL &= "     and IsSubmanifest=" & isSubManifest

            ' ORDER BY is appended here, after the IsSubmanifest condition, because it must be the
            ' last clause.
            setSQLString = strSQL & " ORDER BY Customer_Shipping_Location_Index "

            Call connectDB()

            Call EXEC_DataAdapter()
            _dataTable = getDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disConnectDB()
        End Try

    End Sub
    ''' <summary>
    ''' Fills the search grid from VIEW_TransportManifest_Summary. Rows with Status_Id -1 are
    ''' hidden, and the caller's strWhere, starting with AND, is the only other filter.
    ''' </summary>
    Sub getgrdSearch_Data(ByVal strWhere As String)
        Dim strSQL As String = " "

        Try

            strSQL = " SELECT     * "
            strSQL &= "  FROM VIEW_TransportManifest_Summary "
            strSQL &= "    WHERE    Status_Id <> -1"

            setSQLString = strSQL & strWhere

            Call connectDB()

            Call EXEC_DataAdapter()
            _dataTable = getDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disConnectDB()
        End Try

    End Sub
    ''' <summary>
    ''' Summary of manifests for one IsSubmanifest value, optionally limited to a comma-separated
    ''' list of Status_Id values. Results are sorted newest first by date, then by manifest number,
    ''' also descending.
    ''' </summary>
    Sub getTransportManifest_Summary(ByVal strWhere As String, ByVal Status_Id As String, ByVal isSubManifest As Integer)
        Dim strSQL As String = " "

        Try

            strSQL = " SELECT     * "
            strSQL &= "  FROM VIEW_TransportManifest_Summary "
            strSQL &= "    WHERE    Status_Id <> -1"
            strSQL &= "     and IsSubmanifest=" & isSubManifest
            SQLServerCommand.Parameters.Clear()
            If Status_Id <> "" Then
                Dim statusNames As New System.Collections.Generic.List(Of String)
                ' Each list entry gets its own numbered parameter. For example, "2, 4" binds
                ' @Status_Id0='2' and @Status_Id1='4' and adds "Status_Id IN
                ' (@Status_Id0,@Status_Id1)". Entries are trimmed, and an empty entry such as the
                ' middle of "2,,4" binds an empty string.
                For Each item As String In Status_Id.Split(","c)
                    Dim paramName As String = "@Status_Id" & statusNames.Count
                    statusNames.Add(paramName)
                    SQLServerCommand.Parameters.Add(paramName, SqlDbType.VarChar).Value = item.Trim()
                Next
                strSQL &= "    AND   Status_Id IN (" & String.Join(",", statusNames.ToArray()) & ")"

            End If
            ' The sort is added after strWhere, so the caller's fragment must not contain its own
            ' ORDER BY.
            setSQLString = strSQL & strWhere & " ORDER BY TransportManifest_Date Desc,TransportManifest_No Desc"

            Call connectDB()

            Call EXEC_DataAdapter()
            _dataTable = getDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disConnectDB()
        End Try

    End Sub
    ''' <summary>
    ''' Reads VIEW_TruckManifest rows with Status_Id other than -1. When Vehicle_Index is not empty,
    ''' it keeps only that vehicle's manifests, and strWhere is appended last.
    ''' </summary>
    Sub getTructManifest_Summary(ByVal Vehicle_Index As String, ByVal strWhere As String)
        Dim strSQL As String = " "

        Try

            strSQL = " SELECT     * "
            strSQL &= "  FROM VIEW_TruckManifest "
            strSQL &= "    WHERE    Status_Id <> -1 "
            SQLServerCommand.Parameters.Clear()
            If Vehicle_Index <> "" Then
                strSQL &= "    AND    Vehicle_Index  = @Vehicle_Index"
                SQLServerCommand.Parameters.Add("@Vehicle_Index", SqlDbType.VarChar, 13).Value = Vehicle_Index
            End If
            setSQLString = strSQL & strWhere

            Call connectDB()

            Call EXEC_DataAdapter()
            _dataTable = getDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disConnectDB()
        End Try

    End Sub
    ''' <summary>
    ''' Summary rows for one IsSubmanifest value whose Status_Id is 11 or 4, plus the caller's
    ''' strWhere. Deleted rows (-1) fall outside that list anyway.
    ''' </summary>
    Sub getTransportManifest_InTranport(ByVal strWhere As String, ByVal isSubManifest As Integer)
        Dim strSQL As String = " "

        Try

            strSQL = " SELECT     * "
            strSQL &= "  FROM VIEW_TransportManifest_Summary "
            strSQL &= "    WHERE    1=1 "
            strSQL &= "     and IsSubmanifest=" & isSubManifest
            strSQL &= "    AND   Status_Id in (11,4) "
            setSQLString = strSQL & strWhere

            Call connectDB()

            Call EXEC_DataAdapter()
            _dataTable = getDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disConnectDB()
        End Try

    End Sub


    ''' <summary>
    ''' Reads raw tb_TransportManifest rows, not a view, for one IsSubmanifest value, leaving out
    ''' soft-deleted rows (status_id -1).
    ''' </summary>
    Sub getItem_OnTruck(ByVal isSubManifest As Integer)
        Dim strSQL As String = " "

        Try

            strSQL = " SELECT     * FROM tb_TransportManifest "
            strSQL &= " WHERE    status_id <> -1 "
            strSQL &= "     and IsSubmanifest=" & isSubManifest
            setSQLString = strSQL

            Call connectDB()

            Call EXEC_DataAdapter()
            _dataTable = getDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disConnectDB()
        End Try

    End Sub
    ''' <summary>
    ''' Reads VIEW_TRUCKLOADSO_SHIPITEM with a leading count column set to 0 on every row, filtered
    ''' only by the caller's WhereString.
    ''' </summary>
    Sub getVIEW_TRUCKLOADSO_SHIPITEM(ByVal WhereString As String, ByVal isSubManifest As Integer)
        Dim strSQL As String = ""
        Try

            strSQL = "select count=0,* from VIEW_TRUCKLOADSO_SHIPITEM "
            strSQL &= " WHERE 1=1 "

            Select Case isSubManifest
                Case 0
                Case 1

            End Select

            setSQLString = strSQL & WhereString

            Call connectDB()
            Call EXEC_DataAdapter()
            _dataTable = getDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disConnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Summary rows for one IsSubmanifest value whose Status_Id is 2, 3, 4 or 5, plus the caller's
    ''' strWhere, for export.
    ''' </summary>
    Sub getTransportManifest_ForExport(ByVal strWhere As String, ByVal isSubManifest As Integer)
        Dim strSQL As String = " "

        Try

            strSQL = " SELECT     * "
            strSQL &= "  FROM VIEW_TransportManifest_Summary "
            strSQL &= "    WHERE    1=1 "
            strSQL &= "     and IsSubmanifest=" & isSubManifest
            strSQL &= "    AND   Status_Id in (2,3,4,5) "
            setSQLString = strSQL & strWhere

            Call connectDB()

            Call EXEC_DataAdapter()
            _dataTable = getDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disConnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Inserts one tb_TransportManifest row from the current field values. The caller must have set
    ''' TransportManifest_Index and TransportManifest_No beforehand, since nothing here generates
    ''' them. An inner Catch rethrows any error, and the outer Finally always clears _dataTable and
    ''' calls disConnectDB.
    ''' </summary>
    Sub Insert()
        Dim strSQL As String = " "

        Try

            Try
                ' Only the columns named here are written. Values held in other properties, such
                ' as driver, carrier, weights and payment amounts, are not part of this insert.
                ' The column list and the VALUES list must stay in the same order.
                strSQL = " INSERT INTO tb_TransportManifest(TransportManifest_Index,TransportManifest_No,TransportManifest_Date,Trip_Sequence,Trip_Description,DocumentType_Index,TransportJobType_Index,IsInternalVehicle,IsContainerHaulage,IsMultiDrop,IsMilkRun,Has_Backhaul,Has_PickupReturnItem,Vehicle_Index,VehicleType_Index,Vehicle_License_No,Tail_License_No,Customer_Index,Customer_Receive_Location_Index,Customer_Shipping_Index,Customer_Shipping_Location_Index,Department_Index,DistributionCenter_Index,Transport_From,Transport_To,Route_Index,SubRoute_Index,HandlingType_Index,Container_No1,Container_No2,Container_Size_Index1,Container_Size_Index2,ContainerSeal_No1,ContainerSeal_No2,Booking_No,Comment,Trip_Petro_Mile,Trip_Petro_Volume,Trip_Petro_UnitPrice,Trip_Petro_Amount,Trip_Gas_Mile,Trip_Gas_Volume,Trip_Gas_UnitPrice,Trip_Gas_Amount,Time_OutToPickup,Time_SourceInGate,Time_SourceLoadStart,Time_SourceLoadFinish,Time_SourceOutGate,Time_DestinationInGate,Time_DestinationUnloadStart,Time_DestinationUnloadFinish,Time_DestinationOutGate,Time_ReturnTruckInGate,Time_ReturnTruckUnloadStart,Time_ReturnTruckUnloadFinish,Time_ReturnTruckOutGate,Mile_OutToPickup,Mile_AtSource,Mile_AtDestination,Mile_Return,add_by,add_date,add_branch,update_by,update_date,update_branch,Str1,Str2,Str3,Str4,Str5,Str6,Str7,Str8,Str9,Str10,Status) "
                ' add_date and update_date come from getdate() on the server, so both hold the
                ' database clock at insert time, not a client value.
                strSQL &= "      VALUES(@TransportManifest_Index,@TransportManifest_No,@TransportManifest_Date,@Trip_Sequence,@Trip_Description,@DocumentType_Index,@TransportJobType_Index,@IsInternalVehicle,@IsContainerHaulage,@IsMultiDrop,@IsMilkRun,@Has_Backhaul,@Has_PickupReturnItem,@Vehicle_Index,@VehicleType_Index,@Vehicle_License_No,@Tail_License_No,@Customer_Index,@Customer_Receive_Location_Index,@Customer_Shipping_Index,@Customer_Shipping_Location_Index,@Department_Index,@DistributionCenter_Index,@Transport_From,@Transport_To,@Route_Index,@SubRoute_Index,@HandlingType_Index,@Container_No1,@Container_No2,@Container_Size_Index1,@Container_Size_Index2,@ContainerSeal_No1,@ContainerSeal_No2,@Booking_No,@Comment,@Trip_Petro_Mile,@Trip_Petro_Volume,@Trip_Petro_UnitPrice,@Trip_Petro_Amount,@Trip_Gas_Mile,@Trip_Gas_Volume,@Trip_Gas_UnitPrice,@Trip_Gas_Amount,@Time_OutToPickup,@Time_SourceInGate,@Time_SourceLoadStart,@Time_SourceLoadFinish,@Time_SourceOutGate,@Time_DestinationInGate,@Time_DestinationUnloadStart,@Time_DestinationUnloadFinish,@Time_DestinationOutGate,@Time_ReturnTruckInGate,@Time_ReturnTruckUnloadStart,@Time_ReturnTruckUnloadFinish,@Time_ReturnTruckOutGate,@Mile_OutToPickup,@Mile_AtSource,@Mile_AtDestination,@Mile_Return,@add_by,getdate(),@add_branch,@update_by,getdate(),@update_branch,@Str1,@Str2,@Str3,@Str4,@Str5,@Str6,@Str7,@Str8,@Str9,@Str10,@Status)"

                With SQLServerCommand.Parameters
                    .Clear()
                    .Add("@TransportManifest_Index", SqlDbType.VarChar, 13).Value = _TransportManifest_Index
                    .Add("@TransportManifest_No", SqlDbType.VarChar, 50).Value = _TransportManifest_No
                    .Add("@TransportManifest_Date", SqlDbType.DateTime, 23).Value = _TransportManifest_Date
                    .Add("@Trip_Sequence", SqlDbType.Int, 10).Value = _Trip_Sequence
                    .Add("@Trip_Description", SqlDbType.VarChar, 100).Value = _Trip_Description
                    .Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = _DocumentType_Index
                    .Add("@TransportJobType_Index", SqlDbType.VarChar, 13).Value = _TransportJobType_Index
                    .Add("@IsInternalVehicle", SqlDbType.Bit, 1).Value = _IsInternalVehicle
                    .Add("@IsContainerHaulage", SqlDbType.Bit, 1).Value = _IsContainerHaulage
                    .Add("@IsMultiDrop", SqlDbType.Bit, 1).Value = _IsMultiDrop
                    .Add("@IsMilkRun", SqlDbType.Bit, 1).Value = _IsMilkRun
                    .Add("@Has_Backhaul", SqlDbType.Bit, 1).Value = _Has_Backhaul
                    .Add("@Has_PickupReturnItem", SqlDbType.Bit, 1).Value = _Has_PickupReturnItem
                    .Add("@Vehicle_Index", SqlDbType.VarChar, 13).Value = _Vehicle_Index
                    .Add("@VehicleType_Index", SqlDbType.VarChar, 13).Value = _VehicleType_Index
                    .Add("@Vehicle_License_No", SqlDbType.VarChar, 13).Value = _Vehicle_License_No
                    .Add("@Tail_License_No", SqlDbType.VarChar, 50).Value = _Tail_License_No
                    .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _Customer_Index
                    .Add("@Customer_Receive_Location_Index", SqlDbType.VarChar, 13).Value = _Customer_Receive_Location_Index
                    .Add("@Customer_Shipping_Index", SqlDbType.VarChar, 13).Value = _Customer_Shipping_Index
                    .Add("@Customer_Shipping_Location_Index", SqlDbType.VarChar, 13).Value = _Customer_Shipping_Location_Index
                    .Add("@Department_Index", SqlDbType.VarChar, 13).Value = _Department_Index
                    .Add("@DistributionCenter_Index", SqlDbType.VarChar, 13).Value = _DistributionCenter_Index
                    .Add("@Transport_From", SqlDbType.VarChar, 500).Value = _Transport_From
                    .Add("@Transport_To", SqlDbType.VarChar, 500).Value = _Transport_To
                    .Add("@Route_Index", SqlDbType.VarChar, 13).Value = _Route_Index
                    .Add("@SubRoute_Index", SqlDbType.VarChar, 13).Value = _SubRoute_Index
                    .Add("@HandlingType_Index", SqlDbType.VarChar, 13).Value = _HandlingType_Index
                    .Add("@Container_No1", SqlDbType.VarChar, 50).Value = _Container_No1
                    .Add("@Container_No2", SqlDbType.VarChar, 50).Value = _Container_No2
                    .Add("@Container_Size_Index1", SqlDbType.VarChar, 13).Value = _Container_Size_Index1
                    .Add("@Container_Size_Index2", SqlDbType.VarChar, 13).Value = _Container_Size_Index2
                    .Add("@ContainerSeal_No1", SqlDbType.VarChar, 50).Value = _ContainerSeal_No1
                    .Add("@ContainerSeal_No2", SqlDbType.VarChar, 50).Value = _ContainerSeal_No2
                    .Add("@Booking_No", SqlDbType.VarChar, 50).Value = _Booking_No
                    .Add("@Comment", SqlDbType.VarChar, 255).Value = _Comment
                    .Add("@Trip_Petro_Mile", SqlDbType.Int, 10).Value = _Trip_Petro_Mile
                    .Add("@Trip_Petro_Volume", SqlDbType.Float, 15).Value = _Trip_Petro_Volume
                    .Add("@Trip_Petro_UnitPrice", SqlDbType.Float, 15).Value = _Trip_Petro_UnitPrice
                    .Add("@Trip_Petro_Amount", SqlDbType.Float, 15).Value = _Trip_Petro_Amount
                    .Add("@Trip_Gas_Mile", SqlDbType.Int, 10).Value = _Trip_Gas_Mile
                    .Add("@Trip_Gas_Volume", SqlDbType.Float, 15).Value = _Trip_Gas_Volume
                    .Add("@Trip_Gas_UnitPrice", SqlDbType.Float, 15).Value = _Trip_Gas_UnitPrice
                    .Add("@Trip_Gas_Amount", SqlDbType.Float, 15).Value = _Trip_Gas_Amount
                    ' IIf turns a Date equal to Nothing into DBNull. For example, after
                    ' Time_OutToPickup = Nothing the column gets NULL, while the default Now()
                    ' value is stored as that timestamp.
                    .Add("@Time_OutToPickup", SqlDbType.DateTime, 23).Value = IIf(_Time_OutToPickup = Nothing, DBNull.Value, _Time_OutToPickup)
                    .Add("@Time_SourceInGate", SqlDbType.DateTime, 23).Value = IIf(_Time_SourceInGate = Nothing, DBNull.Value, _Time_SourceInGate)
                    .Add("@Time_SourceLoadStart", SqlDbType.DateTime, 23).Value = IIf(_Time_SourceLoadStart = Nothing, DBNull.Value, _Time_SourceLoadStart)
                    .Add("@Time_SourceLoadFinish", SqlDbType.DateTime, 23).Value = IIf(_Time_SourceLoadFinish = Nothing, DBNull.Value, _Time_SourceLoadFinish)
                    .Add("@Time_SourceOutGate", SqlDbType.DateTime, 23).Value = IIf(_Time_SourceOutGate = Nothing, DBNull.Value, _Time_SourceOutGate)
                    .Add("@Time_DestinationInGate", SqlDbType.DateTime, 23).Value = IIf(_Time_DestinationInGate = Nothing, DBNull.Value, _Time_DestinationInGate)
                    .Add("@Time_DestinationUnloadStart", SqlDbType.DateTime, 23).Value = IIf(_Time_DestinationUnloadStart = Nothing, DBNull.Value, _Time_DestinationUnloadStart)
                    .Add("@Time_DestinationUnloadFinish", SqlDbType.DateTime, 23).Value = IIf(_Time_DestinationUnloadFinish = Nothing, DBNull.Value, _Time_DestinationUnloadFinish)
                    .Add("@Time_DestinationOutGate", SqlDbType.DateTime, 23).Value = IIf(_Time_DestinationOutGate = Nothing, DBNull.Value, _Time_DestinationOutGate)
                    .Add("@Time_ReturnTruckInGate", SqlDbType.DateTime, 23).Value = IIf(_Time_ReturnTruckInGate = Nothing, DBNull.Value, _Time_ReturnTruckInGate)
                    .Add("@Time_ReturnTruckUnloadStart", SqlDbType.DateTime, 23).Value = IIf(_Time_ReturnTruckUnloadStart = Nothing, DBNull.Value, _Time_ReturnTruckUnloadStart)
                    .Add("@Time_ReturnTruckUnloadFinish", SqlDbType.DateTime, 23).Value = IIf(_Time_ReturnTruckUnloadFinish = Nothing, DBNull.Value, _Time_ReturnTruckUnloadFinish)
                    .Add("@Time_ReturnTruckOutGate", SqlDbType.DateTime, 23).Value = IIf(_Time_ReturnTruckOutGate = Nothing, DBNull.Value, _Time_ReturnTruckOutGate)
                    .Add("@Mile_OutToPickup", SqlDbType.Int, 10).Value = _Mile_OutToPickup
                    .Add("@Mile_AtSource", SqlDbType.Int, 10).Value = _Mile_AtSource
                    .Add("@Mile_AtDestination", SqlDbType.Int, 10).Value = _Mile_AtDestination
                    .Add("@Mile_Return", SqlDbType.Int, 10).Value = _Mile_Return
                    ' Audit user and branch come from WV_UserName and WV_Branch_ID, not from the
                    ' add_by and update_by properties.
                    .Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                    .Add("@add_branch", SqlDbType.Int, 10).Value = WV_Branch_ID
                    .Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                    .Add("@update_branch", SqlDbType.Int, 10).Value = WV_Branch_ID
                    .Add("@Str1", SqlDbType.NVarChar, 100).Value = _Str1
                    .Add("@Str2", SqlDbType.NVarChar, 100).Value = _Str2
                    .Add("@Str3", SqlDbType.NVarChar, 100).Value = _Str3
                    .Add("@Str4", SqlDbType.NVarChar, 100).Value = _Str4
                    .Add("@Str5", SqlDbType.NVarChar, 100).Value = _Str5
                    .Add("@Str6", SqlDbType.NVarChar, 100).Value = _Str6
                    .Add("@Str7", SqlDbType.NVarChar, 100).Value = _Str7
                    .Add("@Str8", SqlDbType.NVarChar, 100).Value = _Str8
                    .Add("@Str9", SqlDbType.NVarChar, 2000).Value = _Str9
                    .Add("@Str10", SqlDbType.NVarChar, 2000).Value = _Str10
                    .Add("@Status", SqlDbType.Int, 10).Value = _Status

                End With
                ' The statement runs as plain text through EXEC_Command. Command type and exec
                ' type must be set before EXEC_Command, because the same base command may have
                ' been left in another mode by an earlier call.
                setSQLString = strSQL
                With Me
                    .setCommandType = enuCommandType.Text
                    .setEXEC_TYPE = DBType_SQLServer.EXEC.Command
                    .connectDB()
                    .EXEC_Command()
                End With
            Catch ex As Exception
                Throw ex
            End Try

        Finally
            ' Runs after success or failure, so DataTable reads Nothing after any Insert call.
            _dataTable = Nothing
            disConnectDB()
        End Try


    End Sub
    ''' <summary>
    ''' Overwrites every column of the manifest row matched by TransportManifest_Index with the
    ''' current field values. add_by, add_date and add_branch are left untouched, and update_date is
    ''' set to getdate(). Errors are rethrown after disConnectDB runs.
    ''' </summary>
    Sub Update()
        Dim strSQL As String = " "

        Try

            Try
                strSQL = " UPDATE tb_TransportManifest"
                ' The key column is set to the same value used in WHERE, so it never changes. It
                ' is in the list only because the same parameter serves both places.
                strSQL &= " SET TransportManifest_Index=@TransportManifest_Index, "
                strSQL &= "    TransportManifest_No=@TransportManifest_No, "
                strSQL &= "    TransportManifest_Date=@TransportManifest_Date, "
                strSQL &= "    Trip_Sequence=@Trip_Sequence, "
                strSQL &= "    Trip_Description=@Trip_Description, "
                strSQL &= "    DocumentType_Index=@DocumentType_Index, "
                strSQL &= "    TransportJobType_Index=@TransportJobType_Index, "
                strSQL &= "    IsInternalVehicle=@IsInternalVehicle, "
                strSQL &= "    IsContainerHaulage=@IsContainerHaulage, "
                strSQL &= "    IsMultiDrop=@IsMultiDrop, "
                strSQL &= "    IsMilkRun=@IsMilkRun, "
                strSQL &= "    Has_Backhaul=@Has_Backhaul, "
                strSQL &= "    Has_PickupReturnItem=@Has_PickupReturnItem, "
                strSQL &= "    Vehicle_Index=@Vehicle_Index, "
                strSQL &= "    VehicleType_Index=@VehicleType_Index, "
                strSQL &= "    Vehicle_License_No=@Vehicle_License_No, "
                strSQL &= "    Tail_License_No=@Tail_License_No, "
                strSQL &= "    Customer_Index=@Customer_Index, "
                strSQL &= "    Customer_Receive_Location_Index=@Customer_Receive_Location_Index, "
                strSQL &= "    Customer_Shipping_Index=@Customer_Shipping_Index, "
                strSQL &= "    Customer_Shipping_Location_Index=@Customer_Shipping_Location_Index, "
                strSQL &= "    Department_Index=@Department_Index, "
                strSQL &= "    DistributionCenter_Index=@DistributionCenter_Index, "
                strSQL &= "    Transport_From=@Transport_From, "
                strSQL &= "    Transport_To=@Transport_To, "
                strSQL &= "    Route_Index=@Route_Index, "
                strSQL &= "    SubRoute_Index=@SubRoute_Index, "
                strSQL &= "    HandlingType_Index=@HandlingType_Index, "
                strSQL &= "    Container_No1=@Container_No1, "
                strSQL &= "    Container_No2=@Container_No2, "
                strSQL &= "    Container_Size_Index1=@Container_Size_Index1, "
                strSQL &= "    Container_Size_Index2=@Container_Size_Index2, "
                strSQL &= "    ContainerSeal_No1=@ContainerSeal_No1, "
                strSQL &= "    ContainerSeal_No2=@ContainerSeal_No2, "
                strSQL &= "    Booking_No=@Booking_No, "
                strSQL &= "    Comment=@Comment, "
                strSQL &= "    Trip_Petro_Mile=@Trip_Petro_Mile, "
                strSQL &= "    Trip_Petro_Volume=@Trip_Petro_Volume, "
                strSQL &= "    Trip_Petro_UnitPrice=@Trip_Petro_UnitPrice, "
                strSQL &= "    Trip_Petro_Amount=@Trip_Petro_Amount, "
                strSQL &= "    Trip_Gas_Mile=@Trip_Gas_Mile, "
                strSQL &= "    Trip_Gas_Volume=@Trip_Gas_Volume, "
                strSQL &= "    Trip_Gas_UnitPrice=@Trip_Gas_UnitPrice, "
                strSQL &= "    Trip_Gas_Amount=@Trip_Gas_Amount, "
                strSQL &= "    Time_OutToPickup=@Time_OutToPickup, "
                strSQL &= "    Time_SourceInGate=@Time_SourceInGate, "
                strSQL &= "    Time_SourceLoadStart=@Time_SourceLoadStart, "
                strSQL &= "    Time_SourceLoadFinish=@Time_SourceLoadFinish, "
                strSQL &= "    Time_SourceOutGate=@Time_SourceOutGate, "
                strSQL &= "    Time_DestinationInGate=@Time_DestinationInGate, "
                strSQL &= "    Time_DestinationUnloadStart=@Time_DestinationUnloadStart, "
                strSQL &= "    Time_DestinationUnloadFinish=@Time_DestinationUnloadFinish, "
                strSQL &= "    Time_DestinationOutGate=@Time_DestinationOutGate, "
                strSQL &= "    Time_ReturnTruckInGate=@Time_ReturnTruckInGate, "
                strSQL &= "    Time_ReturnTruckUnloadStart=@Time_ReturnTruckUnloadStart, "
                strSQL &= "    Time_ReturnTruckUnloadFinish=@Time_ReturnTruckUnloadFinish, "
                strSQL &= "    Time_ReturnTruckOutGate=@Time_ReturnTruckOutGate, "
                strSQL &= "    Mile_OutToPickup=@Mile_OutToPickup, "
                strSQL &= "    Mile_AtSource=@Mile_AtSource, "
                strSQL &= "    Mile_AtDestination=@Mile_AtDestination, "
                strSQL &= "    Mile_Return=@Mile_Return, "
                strSQL &= "    update_by=@update_by, "
                strSQL &= "    update_date=getdate(), "
                strSQL &= "    update_branch=@update_branch, "
                strSQL &= "    Str1=@Str1, "
                strSQL &= "    Str2=@Str2, "
                strSQL &= "    Str3=@Str3, "
                strSQL &= "    Str4=@Str4, "
                strSQL &= "    Str5=@Str5, "
                strSQL &= "    Str6=@Str6, "
                strSQL &= "    Str7=@Str7, "
                strSQL &= "    Str8=@Str8, "
                strSQL &= "    Str9=@Str9, "
                strSQL &= "    Str10=@Str10, "
                strSQL &= "    Status=@Status           "

                ' If no row has this index the UPDATE changes nothing and no error is raised by
                ' the SQL itself.
                strSQL &= " WHERE          TransportManifest_Index = @TransportManifest_Index"


                With SQLServerCommand.Parameters
                    .Clear()

                    .Add("@TransportManifest_Index", SqlDbType.VarChar, 13).Value = _TransportManifest_Index
                    .Add("@TransportManifest_No", SqlDbType.VarChar, 50).Value = _TransportManifest_No
                    .Add("@TransportManifest_Date", SqlDbType.DateTime, 23).Value = _TransportManifest_Date
                    .Add("@Trip_Sequence", SqlDbType.Int, 10).Value = _Trip_Sequence
                    .Add("@Trip_Description", SqlDbType.VarChar, 100).Value = _Trip_Description
                    .Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = _DocumentType_Index
                    .Add("@TransportJobType_Index", SqlDbType.VarChar, 13).Value = _TransportJobType_Index
                    .Add("@IsInternalVehicle", SqlDbType.Bit, 1).Value = _IsInternalVehicle
                    .Add("@IsContainerHaulage", SqlDbType.Bit, 1).Value = _IsContainerHaulage
                    .Add("@IsMultiDrop", SqlDbType.Bit, 1).Value = _IsMultiDrop
                    .Add("@IsMilkRun", SqlDbType.Bit, 1).Value = _IsMilkRun
                    .Add("@Has_Backhaul", SqlDbType.Bit, 1).Value = _Has_Backhaul
                    .Add("@Has_PickupReturnItem", SqlDbType.Bit, 1).Value = _Has_PickupReturnItem
                    .Add("@Vehicle_Index", SqlDbType.VarChar, 13).Value = _Vehicle_Index
                    .Add("@VehicleType_Index", SqlDbType.VarChar, 13).Value = _VehicleType_Index
                    .Add("@Vehicle_License_No", SqlDbType.VarChar, 13).Value = _Vehicle_License_No
                    .Add("@Tail_License_No", SqlDbType.VarChar, 50).Value = _Tail_License_No
                    .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _Customer_Index
                    .Add("@Customer_Receive_Location_Index", SqlDbType.VarChar, 13).Value = _Customer_Receive_Location_Index
                    .Add("@Customer_Shipping_Index", SqlDbType.VarChar, 13).Value = _Customer_Shipping_Index
                    .Add("@Customer_Shipping_Location_Index", SqlDbType.VarChar, 13).Value = _Customer_Shipping_Location_Index
                    .Add("@Department_Index", SqlDbType.VarChar, 13).Value = _Department_Index
                    .Add("@DistributionCenter_Index", SqlDbType.VarChar, 13).Value = _DistributionCenter_Index
                    .Add("@Transport_From", SqlDbType.VarChar, 500).Value = _Transport_From
                    .Add("@Transport_To", SqlDbType.VarChar, 500).Value = _Transport_To
                    .Add("@Route_Index", SqlDbType.VarChar, 13).Value = _Route_Index
                    .Add("@SubRoute_Index", SqlDbType.VarChar, 13).Value = _SubRoute_Index
                    .Add("@HandlingType_Index", SqlDbType.VarChar, 13).Value = _HandlingType_Index
                    .Add("@Container_No1", SqlDbType.VarChar, 50).Value = _Container_No1
                    .Add("@Container_No2", SqlDbType.VarChar, 50).Value = _Container_No2
                    .Add("@Container_Size_Index1", SqlDbType.VarChar, 13).Value = _Container_Size_Index1
                    .Add("@Container_Size_Index2", SqlDbType.VarChar, 13).Value = _Container_Size_Index2
                    .Add("@ContainerSeal_No1", SqlDbType.VarChar, 50).Value = _ContainerSeal_No1
                    .Add("@ContainerSeal_No2", SqlDbType.VarChar, 50).Value = _ContainerSeal_No2
                    .Add("@Booking_No", SqlDbType.VarChar, 50).Value = _Booking_No
                    .Add("@Comment", SqlDbType.VarChar, 255).Value = _Comment
                    .Add("@Trip_Petro_Mile", SqlDbType.Int, 10).Value = _Trip_Petro_Mile
                    .Add("@Trip_Petro_Volume", SqlDbType.Float, 15).Value = _Trip_Petro_Volume
                    .Add("@Trip_Petro_UnitPrice", SqlDbType.Float, 15).Value = _Trip_Petro_UnitPrice
                    .Add("@Trip_Petro_Amount", SqlDbType.Float, 15).Value = _Trip_Petro_Amount
                    .Add("@Trip_Gas_Mile", SqlDbType.Int, 10).Value = _Trip_Gas_Mile
                    .Add("@Trip_Gas_Volume", SqlDbType.Float, 15).Value = _Trip_Gas_Volume
                    .Add("@Trip_Gas_UnitPrice", SqlDbType.Float, 15).Value = _Trip_Gas_UnitPrice
                    .Add("@Trip_Gas_Amount", SqlDbType.Float, 15).Value = _Trip_Gas_Amount
                    .Add("@Time_OutToPickup", SqlDbType.DateTime, 23).Value = IIf(_Time_OutToPickup = Nothing, DBNull.Value, _Time_OutToPickup)
                    .Add("@Time_SourceInGate", SqlDbType.DateTime, 23).Value = IIf(_Time_SourceInGate = Nothing, DBNull.Value, _Time_SourceInGate)
                    .Add("@Time_SourceLoadStart", SqlDbType.DateTime, 23).Value = IIf(_Time_SourceLoadStart = Nothing, DBNull.Value, _Time_SourceLoadStart)
                    .Add("@Time_SourceLoadFinish", SqlDbType.DateTime, 23).Value = IIf(_Time_SourceLoadFinish = Nothing, DBNull.Value, _Time_SourceLoadFinish)
                    .Add("@Time_SourceOutGate", SqlDbType.DateTime, 23).Value = IIf(_Time_SourceOutGate = Nothing, DBNull.Value, _Time_SourceOutGate)
                    .Add("@Time_DestinationInGate", SqlDbType.DateTime, 23).Value = IIf(_Time_DestinationInGate = Nothing, DBNull.Value, _Time_DestinationInGate)
                    .Add("@Time_DestinationUnloadStart", SqlDbType.DateTime, 23).Value = IIf(_Time_DestinationUnloadStart = Nothing, DBNull.Value, _Time_DestinationUnloadStart)
                    .Add("@Time_DestinationUnloadFinish", SqlDbType.DateTime, 23).Value = IIf(_Time_DestinationUnloadFinish = Nothing, DBNull.Value, _Time_DestinationUnloadFinish)
                    .Add("@Time_DestinationOutGate", SqlDbType.DateTime, 23).Value = IIf(_Time_DestinationOutGate = Nothing, DBNull.Value, _Time_DestinationOutGate)
                    .Add("@Time_ReturnTruckInGate", SqlDbType.DateTime, 23).Value = IIf(_Time_ReturnTruckInGate = Nothing, DBNull.Value, _Time_ReturnTruckInGate)
                    .Add("@Time_ReturnTruckUnloadStart", SqlDbType.DateTime, 23).Value = IIf(_Time_ReturnTruckUnloadStart = Nothing, DBNull.Value, _Time_ReturnTruckUnloadStart)
                    .Add("@Time_ReturnTruckUnloadFinish", SqlDbType.DateTime, 23).Value = IIf(_Time_ReturnTruckUnloadFinish = Nothing, DBNull.Value, _Time_ReturnTruckUnloadFinish)
                    .Add("@Time_ReturnTruckOutGate", SqlDbType.DateTime, 23).Value = IIf(_Time_ReturnTruckOutGate = Nothing, DBNull.Value, _Time_ReturnTruckOutGate)
                    .Add("@Mile_OutToPickup", SqlDbType.Int, 10).Value = _Mile_OutToPickup
                    .Add("@Mile_AtSource", SqlDbType.Int, 10).Value = _Mile_AtSource
                    .Add("@Mile_AtDestination", SqlDbType.Int, 10).Value = _Mile_AtDestination
                    .Add("@Mile_Return", SqlDbType.Int, 10).Value = _Mile_Return
                    .Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                    .Add("@update_branch", SqlDbType.Int, 10).Value = WV_Branch_ID
                    .Add("@Str1", SqlDbType.NVarChar, 100).Value = _Str1
                    .Add("@Str2", SqlDbType.NVarChar, 100).Value = _Str2
                    .Add("@Str3", SqlDbType.NVarChar, 100).Value = _Str3
                    .Add("@Str4", SqlDbType.NVarChar, 100).Value = _Str4
                    .Add("@Str5", SqlDbType.NVarChar, 100).Value = _Str5
                    .Add("@Str6", SqlDbType.NVarChar, 100).Value = _Str6
                    .Add("@Str7", SqlDbType.NVarChar, 100).Value = _Str7
                    .Add("@Str8", SqlDbType.NVarChar, 100).Value = _Str8
                    .Add("@Str9", SqlDbType.NVarChar, 2000).Value = _Str9
                    .Add("@Str10", SqlDbType.NVarChar, 2000).Value = _Str10
                    .Add("@Status", SqlDbType.Int, 10).Value = _Status

                End With
                setSQLString = strSQL
                With Me
                    .setCommandType = enuCommandType.Text
                    .setEXEC_TYPE = DBType_SQLServer.EXEC.Command
                    .connectDB()
                    .EXEC_Command()
                End With
            Catch ex As Exception
                Throw ex
            End Try

        Finally
            _dataTable = Nothing
            disConnectDB()
        End Try

    End Sub


    ''' <summary>
    ''' Records the truck's arrival at the destination in one transaction with three updates. First
    ''' it writes the manifest's Status, Time_DestinationInGate and Mile_AtDestination. Next, by
    ''' pIsSubManifest, it stamps the arrival time and status on tb_SalesOrderTrip rows. Last, it
    ''' sets Status_Manifest 11 and the arrival time on tb_SalesOrder. It returns the manifest index
    ''' on success, and on any error it rolls back and rethrows.
    ''' </summary>
    Function TransportManifest_ToDC(ByVal pIsSubManifest As Integer) As String
        Dim strSQL As New System.Text.StringBuilder
        Call connectDB()
        Dim myTrans As SqlTransaction
        ' BeginTransaction needs an open connection, so connectDB comes first. Both sit before
        ' Try, so an exception from either reaches the caller directly, without the Rollback or
        ' disConnectDB below.
        myTrans = Connection.BeginTransaction()
        SQLServerCommand.Transaction = myTrans
        Try
            ' The StringBuilder is emptied before each statement so the next command text does not
            ' carry the previous one.
            strSQL.Remove(0, strSQL.Length)
            strSQL.Append(" Update tb_TransportManifest ")
            strSQL.Append(" SET Status=@Status")
            strSQL.Append(" ,Time_DestinationInGate =@Time_DestinationInGate")

            strSQL.Append(" ,Mile_AtDestination=@Mile_AtDestination")

            strSQL.Append(" WHERE TransportManifest_Index=@TransportManifest_Index")

            With SQLServerCommand.Parameters
                .Clear()

                .Add("@Time_DestinationInGate", SqlDbType.DateTime, 50).Value = _Time_DestinationInGate
                .Add("@Mile_AtDestination", SqlDbType.Int, 10).Value = _Mile_AtDestination
                .Add("@Status", SqlDbType.Int, 10).Value = _Status
                .Add("@TransportManifest_Index", SqlDbType.VarChar, 13).Value = _TransportManifest_Index

            End With

            setSQLString = strSQL.ToString()
            With Me
                .setCommandType = enuCommandType.Text
                .setEXEC_TYPE = DBType_SQLServer.EXEC.Command
                .EXEC_Command()
            End With


            ' Sales orders are found through tb_TransportManifestItem rows of this manifest. With
            ' 0 the arrival goes into Time_DeliveryToDC, and with 1 into
            ' Time_DeliveryToDestination. Any other value skips the trip update, while the
            ' manifest and tb_SalesOrder updates still run.
            Select Case pIsSubManifest
                Case 0

                    strSQL.Remove(0, strSQL.Length)
                    strSQL.Append(" Update tb_SalesOrderTrip set Time_DeliveryToDC = @Time_DeliveryToDC,Status_Manifest=@Status_Manifest where SalesOrder_Index in (select  SalesOrder_Index from tb_TransportManifestItem where  TransportManifest_Index=@TransportManifest_Index)")
                    With SQLServerCommand.Parameters
                        .Clear()

                        .Add("@Time_DeliveryToDC", SqlDbType.DateTime, 50).Value = _Time_DestinationInGate
                        .Add("@TransportManifest_Index", SqlDbType.VarChar, 13).Value = _TransportManifest_Index
                        .Add("@Status_Manifest", SqlDbType.Int, 10).Value = _Status
                    End With

                    setSQLString = strSQL.ToString()
                    With Me
                        .setCommandType = enuCommandType.Text
                        .setEXEC_TYPE = DBType_SQLServer.EXEC.Command
                        .EXEC_Command()
                    End With
                Case 1
                    strSQL.Remove(0, strSQL.Length)
                    strSQL.Append(" Update tb_SalesOrderTrip set Time_DeliveryToDestination =@Time_DeliveryToDestination,Status_Manifest=@Status_Manifest where SalesOrder_Index in (select  SalesOrder_Index from tb_TransportManifestItem where  TransportManifest_Index=@TransportManifest_Index)")
                    With SQLServerCommand.Parameters
                        .Clear()

                        .Add("@Time_DeliveryToDestination", SqlDbType.DateTime, 50).Value = _Time_DestinationInGate
                        .Add("@TransportManifest_Index", SqlDbType.VarChar, 13).Value = _TransportManifest_Index
                        .Add("@Status_Manifest", SqlDbType.Int, 10).Value = _Status
                    End With

                    setSQLString = strSQL.ToString()
                    With Me
                        .setCommandType = enuCommandType.Text
                        .setEXEC_TYPE = DBType_SQLServer.EXEC.Command
                        .EXEC_Command()
                    End With

            End Select
            ' The sales order status is fixed at 11 here, whatever _Status holds, while the
            ' manifest and trips receive _Status.
            strSQL.Remove(0, strSQL.Length)
            strSQL.Append(" Update tb_SalesOrder set Status_Manifest = 11 ")
            strSQL.Append(" ,Time_DeliveryToDestination=@Time_DeliveryToDestination")
            strSQL.Append(" where SalesOrder_Index in (select  SalesOrder_Index from tb_TransportManifestItem where  TransportManifest_Index=@TransportManifest_Index)")
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@TransportManifest_Index", SqlDbType.VarChar, 13).Value = _TransportManifest_Index
                .Add("@Time_DeliveryToDestination", SqlDbType.DateTime, 23).Value = _Time_DestinationInGate

            End With

            setSQLString = strSQL.ToString()
            With Me
                .setCommandType = enuCommandType.Text
                .setEXEC_TYPE = DBType_SQLServer.EXEC.Command
                .EXEC_Command()
            End With
            ' Commit only after all updates succeeded, so a failure in any one leaves none of them
            ' applied.
            myTrans.Commit()
            Return _TransportManifest_Index
        Catch ex As Exception
            myTrans.Rollback()
            Throw ex

        Finally

            disConnectDB()
        End Try
    End Function


    ''' <summary>
    ''' Sets only the Status column of the manifest to Status_Id and returns the manifest index. No
    ''' transaction is used, and related sales orders are not touched.
    ''' </summary>
    Function UPDATE_STATUS(ByVal Status_Id As Integer) As String
        Dim strSQL As New System.Text.StringBuilder
        Try
            Call connectDB()
            strSQL.Remove(0, strSQL.Length)
            strSQL.Append(" Update tb_TransportManifest ")
            ' Status_Id is an Integer, so it is written into the text as digits. For example, 4
            ' gives "SET Status=4".
            strSQL.Append(" SET Status=" & Status_Id)

            strSQL.Append(" WHERE TransportManifest_Index=@TransportManifest_Index")

            With SQLServerCommand.Parameters
                .Clear()
                .Add("@TransportManifest_Index", SqlDbType.VarChar, 13).Value = If(_TransportManifest_Index, "")
            End With

            setSQLString = strSQL.ToString()
            With Me
                .setCommandType = enuCommandType.Text
                .setEXEC_TYPE = DBType_SQLServer.EXEC.Command
                .EXEC_Command()
            End With
            Return _TransportManifest_Index

        Catch ex As Exception
            Throw ex


        Finally

            disConnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Records the truck leaving the source gate, inside one transaction. With 0 it writes the
    ''' manifest's status, out-gate time, source mileage and both truck weighings, then copies
    ''' status and out-gate time to tb_SalesOrder and tb_SalesOrderTrip and reads linked withdraw
    ''' rows. With 1 it skips the weighings and sets tb_SalesOrder to status 12. Returns True after
    ''' commit, or False after rollback on any error.
    ''' </summary>
    Function Manifest_InGate(ByVal pIsSubManifest As Integer) As Boolean
        Call connectDB()

        Dim myTrans As SqlTransaction
        Dim strSQL As String = ""
        ' The transaction is attached to SQLServerCommand, so every EXEC_Command below takes part
        ' in it as long as the base class reuses that command.
        myTrans = Connection.BeginTransaction()
        SQLServerCommand.Transaction = myTrans
        Try
            Select Case pIsSubManifest
                Case 0
                    ' The first weighing pair (no load and full load) is written only in this
                    ' branch, as both weights and their times.
                    strSQL = " UPDATE tb_TransportManifest SET Status=@Status,     Time_SourceOutGate=@Time_SourceOutGate,     Mile_AtSource=@Mile_AtSource,     Weight_Truck_NoLoad=@Weight_Truck_NoLoad,     Weight_Truck_FullLoad=@Weight_Truck_FullLoad,     Time_Truck_NoLoad=@Time_Truck_NoLoad,     Time_Truck_FullLoad=@Time_Truck_FullLoad           WHERE          TransportManifest_Index = @TransportManifest_Index"
                    With SQLServerCommand.Parameters
                        .Clear()
                        .Add("@Status", SqlDbType.Int, 4).Value = _Status
                        .Add("@Mile_AtSource", SqlDbType.Int, 4).Value = _Mile_AtSource
                        .Add("@Time_SourceOutGate", SqlDbType.DateTime, 23).Value = _Time_SourceOutGate
                        .Add("@TransportManifest_Index", SqlDbType.VarChar, 13).Value = _TransportManifest_Index
                        .Add("@Time_Truck_NoLoad", SqlDbType.DateTime, 23).Value = _Time_Truck_NoLoad
                        .Add("@Time_Truck_FullLoad", SqlDbType.DateTime, 23).Value = _Time_Truck_FullLoad
                        .Add("@Weight_Truck_NoLoad", SqlDbType.Float, 8).Value = _Weight_Truck_NoLoad
                        .Add("@Weight_Truck_FullLoad", SqlDbType.Float, 8).Value = _Weight_Truck_FullLoad
                    End With
                    setSQLString = strSQL
                    With Me
                        .setCommandType = enuCommandType.Text
                        .setEXEC_TYPE = DBType_SQLServer.EXEC.Command
                        .EXEC_Command()
                    End With

                    ' With 0, tb_SalesOrder receives the same _Status as the manifest, and
                    ' Time_DocTripConfirmed is the out-gate time.
                    strSQL = "    Update tb_SalesOrder set Status_Manifest = @Status"
                    strSQL &= "   ,Time_DocTripConfirmed=@Time_DocTripConfirmed"
                    strSQL &= "  where SalesOrder_Index in (select  SalesOrder_Index from tb_TransportManifestItem where  TransportManifest_Index=@TransportManifest_Index)"

                    With SQLServerCommand.Parameters
                        .Clear()
                        .Add("@Time_DocTripConfirmed", SqlDbType.DateTime, 23).Value = _Time_SourceOutGate
                        .Add("@Status", SqlDbType.Int, 4).Value = _Status
                        .Add("@TransportManifest_Index", SqlDbType.VarChar, 13).Value = _TransportManifest_Index
                    End With

                    setSQLString = strSQL
                    With Me
                        .setCommandType = enuCommandType.Text
                        .setEXEC_TYPE = DBType_SQLServer.EXEC.Command
                        .EXEC_Command()
                    End With
                    'tb_SalesOrderTrip
                    strSQL = "    Update tb_SalesOrderTrip set Time_DocTripConfirmed=@Time_DocTripConfirmed,Status_Manifest=@Status_Manifest where SalesOrder_Index in (select  SalesOrder_Index from tb_TransportManifestItem where  TransportManifest_Index=@TransportManifest_Index)"
                    With SQLServerCommand.Parameters
                        .Clear()
                        .Add("@Time_DocTripConfirmed", SqlDbType.DateTime, 23).Value = _Time_SourceOutGate
                        .Add("@Status_Manifest", SqlDbType.Int, 4).Value = _Status
                        .Add("@TransportManifest_Index", SqlDbType.VarChar, 13).Value = _TransportManifest_Index
                    End With

                    setSQLString = strSQL
                    With Me
                        .setCommandType = enuCommandType.Text
                        .setEXEC_TYPE = DBType_SQLServer.EXEC.Command
                        .EXEC_Command()
                    End With
                    ' Selects withdraw documents whose Str1 holds this manifest's index, together
                    ' with the manifest number. The parameter collection still holds
                    ' @TransportManifest_Index from the preceding trip update, which is why no
                    ' parameters are added before this query.
                    strSQL = "    SELECT     dbo.tb_Withdraw.Withdraw_Index, dbo.tb_TransportManifest.TransportManifest_No "
                    strSQL &= "    FROM         dbo.tb_TransportManifest INNER JOIN"
                    strSQL &= "    dbo.tb_Withdraw ON dbo.tb_TransportManifest.TransportManifest_Index = dbo.tb_Withdraw.Str1"
                    strSQL &= "    where  dbo.tb_TransportManifest.TransportManifest_Index=@TransportManifest_Index"

                    With SQLServerCommand
                        .Connection = Connection
                        .Transaction = myTrans
                        .CommandText = strSQL
                        ' Setting Connection and Transaction again keeps the select inside the
                        ' open transaction, as SqlClient requires for a command on a connection
                        ' with a pending local transaction. A CommandTimeout of 0 lets the select
                        ' wait without a time limit.
                        .CommandTimeout = 0
                    End With
                    With DataAdapter
                        .SelectCommand = SQLServerCommand
                        .SelectCommand.Transaction = myTrans
                        ' A new DataSet replaces DS, so any tables DS held before this call are
                        ' gone. The rows land in DS table "tbl".
                        DS = New DataSet
                        .Fill(DS, "tbl")
                    End With
                ' Same manifest update as with 0 but without the weights. The sales order status
                ' below is fixed at 12, while the trips still get _Status.
                Case 1

                    strSQL = " UPDATE tb_TransportManifest SET Status=@Status,     Time_SourceOutGate=@Time_SourceOutGate,     Mile_AtSource=@Mile_AtSource           WHERE          TransportManifest_Index = @TransportManifest_Index"
                    With SQLServerCommand.Parameters
                        .Clear()
                        .Add("@Status", SqlDbType.Int, 4).Value = _Status
                        .Add("@Mile_AtSource", SqlDbType.Int, 4).Value = _Mile_AtSource
                        .Add("@Time_SourceOutGate", SqlDbType.DateTime, 23).Value = _Time_SourceOutGate
                        .Add("@TransportManifest_Index", SqlDbType.VarChar, 13).Value = _TransportManifest_Index

                    End With
                    setSQLString = strSQL
                    With Me
                        .setCommandType = enuCommandType.Text
                        .setEXEC_TYPE = DBType_SQLServer.EXEC.Command
                        .EXEC_Command()
                    End With
                    strSQL = "    Update tb_SalesOrder set Status_Manifest = 12"
                    strSQL &= "   ,Time_DocTripConfirmed=@Time_DocTripConfirmed"
                    strSQL &= "  where SalesOrder_Index in (select  SalesOrder_Index from tb_TransportManifestItem where  TransportManifest_Index=@TransportManifest_Index)"

                    With SQLServerCommand.Parameters
                        .Clear()
                        .Add("@Time_DocTripConfirmed", SqlDbType.DateTime, 23).Value = _Time_SourceOutGate
                        .Add("@TransportManifest_Index", SqlDbType.VarChar, 13).Value = _TransportManifest_Index
                    End With

                    setSQLString = strSQL
                    With Me
                        .setCommandType = enuCommandType.Text
                        .setEXEC_TYPE = DBType_SQLServer.EXEC.Command
                        .EXEC_Command()
                    End With
                    strSQL = "    Update tb_SalesOrderTrip set Time_DocTripConfirmed=@Time_DocTripConfirmed,Status_Manifest=@Status_Manifest where SalesOrder_Index in (select  SalesOrder_Index from tb_TransportManifestItem where  TransportManifest_Index=@TransportManifest_Index)"
                    With SQLServerCommand.Parameters
                        .Clear()
                        .Add("@Time_DocTripConfirmed", SqlDbType.DateTime, 23).Value = _Time_SourceOutGate
                        .Add("@Status_Manifest", SqlDbType.Int, 4).Value = _Status
                        .Add("@TransportManifest_Index", SqlDbType.VarChar, 13).Value = _TransportManifest_Index
                    End With
                    setSQLString = strSQL
                    With Me
                        .setCommandType = enuCommandType.Text
                        .setEXEC_TYPE = DBType_SQLServer.EXEC.Command
                        .EXEC_Command()
                    End With

            End Select

            ' Any other pIsSubManifest value runs no statement, yet still commits and returns
            ' True.
            myTrans.Commit()
            Return True
        Catch ex As Exception
            ' The exception is not rethrown; callers learn of failure only through the False
            ' result.
            myTrans.Rollback()

            Return False

        Finally
            disConnectDB()
        End Try
    End Function




    ''' <summary>
    ''' Returns the next sequence number for one sales order: the largest value of ColumnName in
    ''' TableName for that SalesOrder_Index, plus 1. It has no declared return type, so the Integer
    ''' comes back boxed as Object. It uses the connection and transaction passed in, so it can run
    ''' inside a caller's open transaction.
    ''' </summary>
    Private Function SelectMax_Trip_No(ByRef Connection As SqlConnection, ByRef myTrans As SqlTransaction _
                                                                     , ByVal ColumnName As String _
                                                                     , ByVal TableName As String, ByVal strSalesOrder_Index As String)

        Dim DocNumber As Integer = 1
        Try
            ' Column and table names are inserted as text because SQL parameters cannot name
            ' columns or tables; only the sales order key is a parameter.
            Dim SQLCmdSyntax As String = " SELECT     Max(" & Trim(ColumnName).ToString & ")  as MaxDocumentNumber     FROM       " & TableName & "  Where SalesOrder_Index = @SalesOrder_Index "

            With SQLServerCommand
                .Connection = Connection
                .Transaction = myTrans
                .CommandText = SQLCmdSyntax
                .Parameters.Clear()
                ' A Nothing key is sent as an empty string.
                .Parameters.Add("@SalesOrder_Index", SqlDbType.VarChar, 13).Value = If(strSalesOrder_Index, "")
            End With
            ' Rows are read through DataAdapter.Fill into the "Max" table of DS, which must
            ' already exist as a DataSet.
            DataAdapter.Fill(DS, "Max")
            If DS.Tables("Max").Rows.Count > 0 Then
                Dim Dt As DataRow = DS.Tables("Max").Rows(0)
                ' Val reads the leading number of the text. For example, a maximum of 4 gives 5,
                ' and a NULL maximum (no rows yet for that sales order) converts to 0 and gives 1.
                DocNumber = Val(Dt("MaxDocumentNumber").ToString) + 1
                ' The "Max" table is emptied before returning so the next call's Fill does not add
                ' rows after stale ones and read the old first row.
                DS.Tables("Max").Clear()
                Return DocNumber
            Else
                DS.Tables("Max").Clear()
                Return DocNumber
            End If
        Catch Ex As Exception
            Throw Ex
        End Try
    End Function
    ''' <summary>
    ''' Records the truck's return to its starting gate in one transaction. It sets the manifest's
    ''' Status, Mile_Return and Time_ReturnTruckInGate, gives the related tb_SalesOrderTrip rows
    ''' _Status, and then sets tb_SalesOrder to status 13 with Time_DocReturnedToSource. Returns
    ''' True after commit, or False after rollback.
    ''' </summary>
    Function Manifest_ReturnGate(ByVal pIsSubManifest As Integer) As Boolean

        Dim strSQL As String
        strSQL = ""
        ' Starts as Nothing and is created inside Try, so the Catch can tell whether a transaction
        ' exists before rolling back.
        Dim myTrans As SqlTransaction = Nothing
        Try
            Call connectDB()
            myTrans = Connection.BeginTransaction()
            SQLServerCommand.Transaction = myTrans

            ' Both branches run identical statements. Any other value skips the manifest and trip
            ' updates but still runs the tb_SalesOrder update and commits.
            Select Case pIsSubManifest
                Case 0
                    strSQL = " UPDATE tb_TransportManifest SET Status=@Status,     Mile_Return=@Mile_Return,     Time_ReturnTruckInGate=@Time_ReturnTruckInGate           WHERE          TransportManifest_Index = @TransportManifest_Index"

                    With SQLServerCommand.Parameters
                        .Clear()
                        .Add("@Status", SqlDbType.Int, 4).Value = _Status
                        .Add("@Mile_Return", SqlDbType.Int, 4).Value = _Mile_Return
                        .Add("@Time_ReturnTruckInGate", SqlDbType.DateTime, 23).Value = _Time_ReturnTruckInGate
                        .Add("@TransportManifest_Index", SqlDbType.VarChar, 13).Value = _TransportManifest_Index

                    End With
                    setSQLString = strSQL
                    With Me
                        .setCommandType = enuCommandType.Text
                        .setEXEC_TYPE = DBType_SQLServer.EXEC.Command
                        .EXEC_Command()
                    End With
                    strSQL = " Update tb_SalesOrderTrip set Status_Manifest = @Status_Manifest where SalesOrder_Index in (select  SalesOrder_Index from tb_TransportManifestItem where  TransportManifest_Index=@TransportManifest_Index)"
                    With SQLServerCommand.Parameters
                        .Clear()
                        .Add("@Status_Manifest", SqlDbType.Int, 4).Value = _Status
                        .Add("@TransportManifest_Index", SqlDbType.VarChar, 13).Value = _TransportManifest_Index
                    End With

                    setSQLString = strSQL
                    With Me
                        .setCommandType = enuCommandType.Text
                        .setEXEC_TYPE = DBType_SQLServer.EXEC.Command
                        .EXEC_Command()
                    End With
                Case 1

                    strSQL = " UPDATE tb_TransportManifest SET Status=@Status,     Mile_Return=@Mile_Return,     Time_ReturnTruckInGate=@Time_ReturnTruckInGate           WHERE          TransportManifest_Index = @TransportManifest_Index"

                    With SQLServerCommand.Parameters
                        .Clear()
                        .Add("@Status", SqlDbType.Int, 4).Value = _Status
                        .Add("@Mile_Return", SqlDbType.Int, 4).Value = _Mile_Return
                        .Add("@Time_ReturnTruckInGate", SqlDbType.DateTime, 23).Value = _Time_ReturnTruckInGate
                        .Add("@TransportManifest_Index", SqlDbType.VarChar, 13).Value = _TransportManifest_Index

                    End With
                    setSQLString = strSQL
                    With Me
                        .setCommandType = enuCommandType.Text
                        .setEXEC_TYPE = DBType_SQLServer.EXEC.Command
                        .EXEC_Command()
                    End With
                    strSQL = " Update tb_SalesOrderTrip set Status_Manifest = @Status_Manifest where SalesOrder_Index in (select  SalesOrder_Index from tb_TransportManifestItem where  TransportManifest_Index=@TransportManifest_Index)"
                    With SQLServerCommand.Parameters
                        .Clear()
                        .Add("@Status_Manifest", SqlDbType.Int, 4).Value = _Status
                        .Add("@TransportManifest_Index", SqlDbType.VarChar, 13).Value = _TransportManifest_Index
                    End With

                    setSQLString = strSQL
                    With Me
                        .setCommandType = enuCommandType.Text
                        .setEXEC_TYPE = DBType_SQLServer.EXEC.Command
                        .EXEC_Command()
                    End With

            End Select


            ' The sales order status is fixed at 13 here; the return time comes from
            ' _Time_ReturnTruckInGate.
            strSQL = "    Update tb_SalesOrder set Status_Manifest = 13"
            strSQL &= "  ,Time_DocReturnedToSource=@Time_DocReturnedToSource"

            strSQL &= "   where SalesOrder_Index in (select  SalesOrder_Index from tb_TransportManifestItem where  TransportManifest_Index=@TransportManifest_Index)"


            With SQLServerCommand.Parameters
                .Clear()

                .Add("@Time_DocReturnedToSource", SqlDbType.DateTime, 23).Value = _Time_ReturnTruckInGate
                .Add("@TransportManifest_Index", SqlDbType.VarChar, 13).Value = _TransportManifest_Index

            End With

            setSQLString = strSQL
            With Me
                .setCommandType = enuCommandType.Text
                .setEXEC_TYPE = DBType_SQLServer.EXEC.Command
                .EXEC_Command()
            End With
            myTrans.Commit()
            Return True
        Catch ex As Exception
            ' Rolls back only if BeginTransaction was reached. A failure inside connectDB leaves
            ' myTrans Nothing and goes straight to returning False.
            If myTrans IsNot Nothing Then myTrans.Rollback()
            Return False
        Finally
            disConnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Moves one manifest item onto the manifest given by TransportManifest_Index, in one
    ''' transaction. It sets that manifest's Status, points the tb_TransportManifestItem row at the
    ''' manifest, and updates the tb_SalesOrderTrip row given by SalesOrderTrip_Index with both
    ''' indexes and _Status. TransportManifest_Index, TransportManifestItem_Index and
    ''' SalesOrderTrip_Index must all be set first. Returns True after commit, or False after
    ''' rollback.
    ''' </summary>
    Function Update_MoveItemTransportManifest(ByVal pIsSubManifest As Integer) As Boolean
        Dim strSQL As String = ""
        Call connectDB()
        Dim myTrans As SqlTransaction
        myTrans = Connection.BeginTransaction()
        SQLServerCommand.Transaction = myTrans
        Try

            ' The target manifest takes _Status even if it already had another status, so callers
            ' set Status to the value the receiving manifest should show.
            strSQL = " UPDATE tb_TransportManifest SET Status=@Status           WHERE          TransportManifest_Index = @TransportManifest_Index"

            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Status", SqlDbType.Int, 4).Value = _Status
                .Add("@TransportManifest_Index", SqlDbType.VarChar, 13).Value = _TransportManifest_Index
            End With

            setSQLString = strSQL
            With Me
                .setCommandType = enuCommandType.Text
                .setEXEC_TYPE = DBType_SQLServer.EXEC.Command
                .EXEC_Command()
            End With
            ' Only the item's parent key changes; the item keeps its own index, so other rows
            ' pointing at the item stay valid.
            strSQL = " UPDATE tb_TransportManifestItem SET TransportManifest_Index=@TransportManifest_Index           WHERE          TransportManifestItem_Index = @TransportManifestItem_Index"

            With SQLServerCommand.Parameters
                .Clear()
                .Add("@TransportManifest_Index", SqlDbType.VarChar, 13).Value = _TransportManifest_Index
                .Add("@TransportManifestItem_Index", SqlDbType.VarChar, 13).Value = TransportManifestItem_Index
            End With

            setSQLString = strSQL
            With Me
                .setCommandType = enuCommandType.Text
                .setEXEC_TYPE = DBType_SQLServer.EXEC.Command
                .EXEC_Command()
            End With
            ' The trip row is relinked to both the new manifest and the item, so views joining
            ' trips to manifests show the item under the new manifest.
            strSQL = " UPDATE tb_SalesOrderTrip SET TransportManifest_Index=@TransportManifest_Index , TransportManifestItem_Index=@TransportManifestItem_Index,Status_Manifest=@Status_Manifest           WHERE          SalesOrderTrip_Index = @SalesOrderTrip_Index"

            With SQLServerCommand.Parameters
                .Clear()
                .Add("@TransportManifest_Index", SqlDbType.VarChar, 13).Value = _TransportManifest_Index
                .Add("@TransportManifestItem_Index", SqlDbType.VarChar, 13).Value = _TransportManifestItem_Index
                .Add("@SalesOrderTrip_Index", SqlDbType.VarChar, 13).Value = _SalesOrderTrip_Index
                .Add("@Status_Manifest", SqlDbType.Int, 4).Value = _Status
            End With

            setSQLString = strSQL
            With Me
                .setCommandType = enuCommandType.Text
                .setEXEC_TYPE = DBType_SQLServer.EXEC.Command
                .EXEC_Command()
            End With
            myTrans.Commit()
            Return True
        Catch ex As Exception
            ' The error is swallowed and reported only as False.
            myTrans.Rollback()
            Return False

        Finally
            disConnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Soft-deletes the manifest by setting Status_Id to -1 instead of removing the row. The
    ''' readers above filter out -1, so the row disappears from their results. Returns the manifest
    ''' index on success, or an empty string if any error occurs.
    ''' </summary>
    Function Delete() As String

        Dim strSQL As String = ""

        Try
            strSQL = " UPDATE tb_TransportManifest"
            strSQL &= " SET Status_Id=-1"
            strSQL &= " WHERE TransportManifest_Index=@TransportManifest_Index"

            With SQLServerCommand.Parameters
                .Clear()
                .Add("@TransportManifest_Index", SqlDbType.VarChar, 13).Value = If(_TransportManifest_Index, "")
            End With

            setSQLString = strSQL
            setCommandType = enuCommandType.Text
            setEXEC_TYPE = EXEC.Command

            Call connectDB()

            Call EXEC_Command()

            Delete = _TransportManifest_Index

        Catch ex As Exception
            ' Assigning to the function name sets the return value; the exception itself is not
            ' passed on.
            Delete = ""

        Finally
            _dataTable = Nothing
            disConnectDB()
        End Try

    End Function
    ''' <summary>
    ''' Looks for a manifest on this vehicle whose status is neither -1 nor 2 and returns its
    ''' TransportManifest_Index, or an empty string when getScalarOutput gives Nothing. Callers can
    ''' treat a non-empty result as the vehicle already being assigned to such a manifest.
    ''' </summary>
    Function chkVehicle_Manifest(ByVal Vehicle_Index As String) As String

        Try
            Dim strSQL As String = " "

            strSQL = " select TransportManifest_Index "
            strSQL &= " From tb_TransportManifest"
            strSQL &= " where  Vehicle_Index = @Vehicle_Index"
            strSQL &= " and status not in (-1,2)  "

            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Vehicle_Index", SqlDbType.VarChar, 13).Value = If(Vehicle_Index, "")
            End With

            setSQLString = strSQL

            setCommandType = enuCommandType.Text
            ' Scalar mode makes the base class put a single value in getScalarOutput instead of
            ' filling a table.
            setEXEC_TYPE = EXEC.Scalar

            Call connectDB()
            Call EXEC_Command()

            _scalarOutput = getScalarOutput
            ' A Nothing result is turned into an empty string for the caller, while _scalarOutput
            ' keeps the Nothing.
            If _scalarOutput Is Nothing Then
                Return ""
            End If
            Return _scalarOutput

        Catch ex As Exception
            Throw ex
        Finally
            disConnectDB()
        End Try

    End Function
    ''' <summary>
    ''' Returns True when tb_KPI_TranportManifest has at least one row with status other than -1 for
    ''' the sales order, and False otherwise.
    ''' </summary>
    Function chkKPI_SalesOrder(ByVal SalesOrder_Index As String) As Boolean

        Try
            Dim strSQL As String = " "

            strSQL = " select count(*) "
            strSQL &= " From tb_KPI_TranportManifest"
            strSQL &= " where  SalesOrder_Index = @SalesOrder_Index"
            strSQL &= " and status <> -1  "

            With SQLServerCommand.Parameters
                .Clear()
                .Add("@SalesOrder_Index", SqlDbType.VarChar, 13).Value = If(SalesOrder_Index, "")
            End With

            setSQLString = strSQL

            setCommandType = enuCommandType.Text
            setEXEC_TYPE = EXEC.Scalar

            Call EXEC_Command()

            _scalarOutput = getScalarOutput
            ' The string result is compared by value. Case Nothing matches Nothing and also an
            ' empty string, because VB treats the two as equal for String. Case 0 converts the
            ' text to a number, so "0" matches. For example, "0" returns False and "3" falls
            ' through to True.
            Select Case _scalarOutput
                Case Nothing
                    Return False
                Case 0
                    Return False
            End Select

            Return True

        Catch ex As Exception
            Throw ex
        Finally
        End Try

    End Function

End Class
