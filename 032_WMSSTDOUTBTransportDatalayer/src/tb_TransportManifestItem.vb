' Reads and writes rows of tb_TransportManifestItem on SQL Server, and one instance holds one
' item's column values in its properties. The two Get methods load rows whose Status is not -1
' into the DataTable property. Insert adds one row built from the instance's own fields. The
' constructor used decides what the update methods read: Update writes each object of a passed-in
' list to the item row, its linked tb_SalesOrderTrip rows and its tb_SalesOrder row inside one
' transaction, while Update_JobPrblam writes the problem fields of one passed-in object. Each
' public method calls connectDB and then calls disconnectDB in a Finally block, so the connection
' is closed on both success and failure.
Imports WMS_STD_Formula.W_Module
Imports WMS_STD_Formula.DBType_SQLServer.EXEC
''' <summary>
''' Data access for rows of tb_TransportManifestItem. An instance carries one item's values in its
''' properties. Every method runs its SQL through the single command inherited from
''' DBType_SQLServer, so each one clears the parameters before adding its own.
''' </summary>
Public Class tb_TransportManifestItem
    Inherits DBType_SQLServer
    ''' <summary>
    ''' Created empty along with the object, so reading DataTable before any Get call gives a table
    ''' with no columns and no rows rather than Nothing.
    ''' </summary>
    Private _dataTable As New DataTable
    ''' <summary>
    ''' Empty until isExistID runs. After that it holds the count as text, for example "3" when
    ''' three items are not cancelled.
    ''' </summary>
    Private _scalarOutput As String = ""
#Region " Field Name "
    ''' <summary>
    ''' Key of the parent manifest. Insert sends it as VarChar(13), and both
    ''' GetAllAsDataTable_ByIndex and isExistID filter on this column.
    ''' </summary>
    Private _TransportManifest_Index As String = ""
    ''' <summary>
    ''' Key of the item row. Nothing in this class creates it, so Insert stores whatever the caller
    ''' set. Both update methods find the item row by this value, and Update also finds the matching
    ''' tb_SalesOrderTrip rows by it.
    ''' </summary>
    Private _TransportManifestItem_Index As String = ""
    ''' <summary>
    ''' Insert writes this value as it stands, so an item with no Process_Id set is stored with 10.
    ''' </summary>
    Private _Process_Id As Integer = 10
    ''' <summary>
    ''' Update uses this value to find the tb_SalesOrder row for the item. An empty value matches
    ''' only a sales order whose own index is an empty string, and none if no such row exists.
    ''' </summary>
    Private _SalesOrder_Index As String = ""
    ''' <summary>
    ''' Withdraw_Index and Order_Index are written only by Insert. Neither update statement refers
    ''' to them, so later edits to these properties are not saved by the update methods.
    ''' </summary>
    Private _Withdraw_Index As String = ""
    Private _Order_Index As String = ""
    Private _Invoice_No As String = ""
    ''' <summary>
    ''' Invoice_No and DO_No are bound as VarChar(50), wider than the 13 characters used for the
    ''' index columns. A 60-character number therefore reaches the table as its first 50 characters.
    ''' </summary>
    Private _DO_No As String = ""

    ''' <summary>
    ''' The shipped, delivered, returned, lost, damaged and need-reshipped groups each hold five
    ''' Doubles: quantity, weight, volume, pallets and value. Insert sends all thirty as Float.
    ''' Neither update method writes any of them, so changing them on a stored item needs a
    ''' statement other than those in this class.
    ''' </summary>
    Private _Qty_Shipped As Double = 0
    Private _Weight_Shipped As Double = 0
    Private _Volume_Shipped As Double = 0
    Private _Pallet_Shipped As Double = 0
    Private _Value_Shipped As Double = 0
    Private _Qty_Delivered As Double = 0
    Private _Weight_Delivered As Double = 0
    Private _Volume_Delivered As Double = 0
    Private _Pallet_Delivered As Double = 0
    Private _Value_Delivered As Double = 0
    Private _Qty_Returned As Double = 0
    Private _Weight_Returned As Double = 0
    Private _Volume_Returned As Double = 0
    Private _Pallet_Returned As Double = 0
    Private _Value_Returned As Double = 0
    Private _Qty_Lost As Double = 0
    Private _Weight_Lost As Double = 0
    Private _Volume_Lost As Double = 0
    Private _Pallet_Lost As Double = 0
    Private _Value_Lost As Double = 0
    Private _Qty_Damaged As Double = 0
    Private _Weight_Damaged As Double = 0
    Private _Volume_Damaged As Double = 0
    Private _Pallet_Damaged As Double = 0
    Private _Value_Damaged As Double = 0
    Private _Qty_NeedReShipped As Double = 0
    Private _Weight_NeedReShipped As Double = 0
    Private _Volume_NeedReShipped As Double = 0
    Private _Pallet_NeedReShipped As Double = 0
    Private _Value_NeedReShipped As Double = 0

    ''' <summary>
    ''' The problem, responsible-party and solution fields are written by Insert and by
    ''' Update_JobPrblam. Update leaves all of them as stored.
    ''' </summary>
    Private _JobProblem_Index As String = ""
    Private _JobProblem_Desc As String = ""
    Private _ResponsibleParty_Index As String = ""
    Private _JobSolution_Index As String = ""
    Private _JobSolution_Desc As String = ""
    ''' <summary>
    ''' Insert and Update both write Comment. Update also copies it into the str1 column of every
    ''' linked trip row.
    ''' </summary>
    Private _Comment As String = ""

    ''' <summary>
    ''' Customer, location and department indexes are written only by Insert, each as VarChar(13).
    ''' </summary>
    Private _Customer_Index As String = ""
    Private _Customer_Receive_Location_Index As String = ""
    Private _Customer_Shipping_Index As String = ""
    Private _Customer_Shipping_Location_Index As String = ""
    Private _Department_Index As String = ""

    ''' <summary>
    ''' Every Date field starts at the moment the object is built, not at Nothing. Insert writes
    ''' these as they stand, so an unset time is stored as the creation time. Update sends NULL only
    ''' for a time the caller has set to Nothing (Date.MinValue).
    ''' </summary>
    Private _Appointment_Date As Date = Now
    ''' <summary>
    ''' Held as text, not as a Date. Insert sends it as VarChar(100) next to Appointment_Date, so
    ''' the two values are stored independently and nothing here checks that they agree.
    ''' </summary>
    Private _Appointment_Time As String = ""
    ''' <summary>
    ''' Bound as VarChar(50), unlike the 13 characters used for most other index fields.
    ''' </summary>
    Private _DocumentReturn_Method_Index As String = ""
    ''' <summary>
    ''' Insert tests each of the fifteen Time_ values it writes against Nothing, which for a Date
    ''' means Date.MinValue, and sends NULL when they match. Because each field starts at Now, NULL
    ''' is stored only for a time the caller has set to Nothing.
    ''' </summary>
    Private _Time_ExpectedDocPickup As Date = Now
    Private _Time_ExpectedDeliveryToDestination As Date = Now
    Private _Time_ExpectedReturnPickup As Date = Now
    Private _Time_ExpectedDocReturnToOwner As Date = Now
    Private _Time_DocIssued As Date = Now
    Private _Time_DocPickup As Date = Now
    Private _Time_DocTripConfirmed As Date = Now
    ''' <summary>
    ''' Time_DeliveryToDestination and the four document-return times from Time_DocReturnedToDC down
    ''' to Time_DocConfirmedByOwner are the five times that Update copies from each list item to the
    ''' item row, its trips and its sales order.
    ''' </summary>
    Private _Time_DeliveryToDestination As Date = Now
    Private _Time_ReturnPickup As Date = Now
    Private _Time_DocReturnedToDC As Date = Now
    Private _Time_DocReturnedToSource As Date = Now
    Private _Time_DocReturnedToOwner As Date = Now
    Private _Time_DocConfirmedByOwner As Date = Now
    Private _Time_GoodsReturnToDC As Date = Now
    Private _Time_GoodsReturnToSource As Date = Now
    Private _Time_GoodsReturnToOwner As Date = Now
    ''' <summary>
    ''' The two Next times are written only by Insert. Neither update statement includes them.
    ''' </summary>
    Private _Time_NextDeliveryToDestination As Date = Now
    Private _Time_NextReturnPickup As Date = Now
    ''' <summary>
    ''' Insert and Update send this value as Int, and Update also copies it into every trip row
    ''' linked to the item.
    ''' </summary>
    Private _Mile_AtDestination As Integer = 0

    Private _Ref_No1 As String = ""
    ''' <summary>
    ''' chk_Problem starts True. An item whose flag is never set is therefore written by Update and
    ''' Update_JobPrblam as having a problem.
    ''' </summary>
    Private _chk_Problem As Boolean = True
    Private _Ref_No2 As String = ""
    Private _Ref_No3 As String = ""
    Private _Ref_No4 As String = ""
    Private _Ref_No5 As String = ""
    ''' <summary>
    ''' Flo1 to Flo10 are sent by Insert as Float. Str1 to Str10 are the only text fields bound as
    ''' NVarChar, so they are sent as Unicode, while every other string here goes as VarChar.
    ''' </summary>
    Private _Flo1 As Double = 0
    Private _Flo2 As Double = 0
    Private _Flo3 As Double = 0
    Private _Flo4 As Double = 0
    Private _Flo5 As Double = 0
    Private _Flo6 As Double = 0
    Private _Flo7 As Double = 0
    Private _Flo8 As Double = 0
    Private _Flo9 As Double = 0
    Private _Flo10 As Double = 0
    ''' <summary>
    ''' The str1 column that Update sets on tb_SalesOrderTrip is filled from Comment, not from this
    ''' Str1 property.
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

    Private _add_by As String = ""
    Private _add_date As Date = Now
    Private _add_branch As Integer = 0
    Private _update_by As String = ""
    Private _update_date As Date = Now
    Private _update_branch As Integer = 0
    Private _cancel_by As String = ""
    ''' <summary>
    ''' Held as a String, unlike add_date and update_date, so a cancel time is kept in whatever text
    ''' form the caller gives it.
    ''' </summary>
    Private _cancel_date As String = ""
    Private _cancel_branch As Integer = 0
    ''' <summary>
    ''' Insert stores 0 unless the caller sets a value. A row with -1 is hidden from both Get
    ''' methods and from the count in isExistID. Update copies this value into the trip's Status and
    ''' Status_Manifest and into the sales order's Status_Manifest.
    ''' </summary>
    Private _Status As Integer = 0
    ''' <summary>
    ''' IsTransportPaid, IsTransportCharged and the two delivered flags are written only by
    ''' Update_JobPrblam, each as a bit column.
    ''' </summary>
    Private _IsTransportPaid As Boolean = False
    Private _IsTransportCharged As Boolean = False
    Private _IsPacking As Boolean = False
    Private _Time_ExpectedDeliveryToDestination_Remark As String = ""
    ''' <summary>
    ''' An Integer that starts at 1, not a Boolean, even though its name begins with Is.
    ''' </summary>
    Private _IsSendOrPickup As Integer = 1
    ''' <summary>
    ''' Assigning the literal 0 to a Boolean gives False, so both delivered flags start False.
    ''' </summary>
    Private _IsDamage_Delivered As Boolean = 0
    Private _IsComplaint_Delivered As Boolean = 0

#End Region

    ''' <summary>
    ''' Filled by the two Get methods and set to Nothing by Insert.
    ''' </summary>
    Public ReadOnly Property DataTable() As DataTable
        Get
            ' Returns the instance held in the field, not a copy. Rows a caller edits in it are
            ' therefore what a later read of this property shows, until a Get method or Insert
            ' replaces the field.
            Return _dataTable
        End Get
    End Property

    ''' <summary>
    ''' Holds the count from the last isExistID call as text.
    ''' </summary>
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

    ''' <summary>
    ''' The get/set pairs from here on store and return values unchanged. None of them validates or
    ''' trims, so a long value is cut only when a method binds it to a sized parameter.
    ''' </summary>
    Public Property TransportManifest_Index() As String
        Get
            Return (_TransportManifest_Index)
        End Get
        Set(value As String)
            _TransportManifest_Index = value
        End Set
    End Property

    Public Property TransportManifestItem_Index() As String
        Get
            Return (_TransportManifestItem_Index)
        End Get
        Set(value As String)
            _TransportManifestItem_Index = value
        End Set
    End Property

    Public Property SalesOrder_Index() As String
        Get
            Return (_SalesOrder_Index)
        End Get
        Set(value As String)
            _SalesOrder_Index = value
        End Set
    End Property

    Public Property Withdraw_Index() As String
        Get
            Return (_Withdraw_Index)
        End Get
        Set(value As String)
            _Withdraw_Index = value
        End Set
    End Property

    Public Property Order_Index() As String
        Get
            Return (_Order_Index)
        End Get
        Set(value As String)
            _Order_Index = value
        End Set
    End Property

    Public Property Invoice_No() As String
        Get
            Return (_Invoice_No)
        End Get
        Set(value As String)
            _Invoice_No = value
        End Set
    End Property

    Public Property DO_No() As String
        Get
            Return (_DO_No)
        End Get
        Set(value As String)
            _DO_No = value
        End Set
    End Property

    Public Property Qty_Shipped() As Double
        Get
            Return (_Qty_Shipped)
        End Get
        Set(value As Double)
            _Qty_Shipped = value
        End Set
    End Property

    Public Property Weight_Shipped() As Double
        Get
            Return (_Weight_Shipped)
        End Get
        Set(value As Double)
            _Weight_Shipped = value
        End Set
    End Property

    Public Property Volume_Shipped() As Double
        Get
            Return (_Volume_Shipped)
        End Get
        Set(value As Double)
            _Volume_Shipped = value
        End Set
    End Property

    Public Property Pallet_Shipped() As Double
        Get
            Return (_Pallet_Shipped)
        End Get
        Set(value As Double)
            _Pallet_Shipped = value
        End Set
    End Property

    Public Property Value_Shipped() As Double
        Get
            Return (_Value_Shipped)
        End Get
        Set(value As Double)
            _Value_Shipped = value
        End Set
    End Property

    Public Property Qty_Delivered() As Double
        Get
            Return (_Qty_Delivered)
        End Get
        Set(value As Double)
            _Qty_Delivered = value
        End Set
    End Property

    Public Property Weight_Delivered() As Double
        Get
            Return (_Weight_Delivered)
        End Get
        Set(value As Double)
            _Weight_Delivered = value
        End Set
    End Property

    Public Property Volume_Delivered() As Double
        Get
            Return (_Volume_Delivered)
        End Get
        Set(value As Double)
            _Volume_Delivered = value
        End Set
    End Property

    Public Property Pallet_Delivered() As Double
        Get
            Return (_Pallet_Delivered)
        End Get
        Set(value As Double)
            _Pallet_Delivered = value
        End Set
    End Property

    Public Property Value_Delivered() As Double
        Get
            Return (_Value_Delivered)
        End Get
        Set(value As Double)
            _Value_Delivered = value
        End Set
    End Property

    Public Property Qty_Returned() As Double
        Get
            Return (_Qty_Returned)
        End Get
        Set(value As Double)
            _Qty_Returned = value
        End Set
    End Property

    Public Property Weight_Returned() As Double
        Get
            Return (_Weight_Returned)
        End Get
        Set(value As Double)
            _Weight_Returned = value
        End Set
    End Property

    Public Property Volume_Returned() As Double
        Get
            Return (_Volume_Returned)
        End Get
        Set(value As Double)
            _Volume_Returned = value
        End Set
    End Property

    Public Property Pallet_Returned() As Double
        Get
            Return (_Pallet_Returned)
        End Get
        Set(value As Double)
            _Pallet_Returned = value
        End Set
    End Property

    Public Property Value_Returned() As Double
        Get
            Return (_Value_Returned)
        End Get
        Set(value As Double)
            _Value_Returned = value
        End Set
    End Property

    Public Property Qty_Lost() As Double
        Get
            Return (_Qty_Lost)
        End Get
        Set(value As Double)
            _Qty_Lost = value
        End Set
    End Property

    Public Property Weight_Lost() As Double
        Get
            Return (_Weight_Lost)
        End Get
        Set(value As Double)
            _Weight_Lost = value
        End Set
    End Property

    Public Property Volume_Lost() As Double
        Get
            Return (_Volume_Lost)
        End Get
        Set(value As Double)
            _Volume_Lost = value
        End Set
    End Property

    Public Property Pallet_Lost() As Double
        Get
            Return (_Pallet_Lost)
        End Get
        Set(value As Double)
            _Pallet_Lost = value
        End Set
    End Property

    Public Property Value_Lost() As Double
        Get
            Return (_Value_Lost)
        End Get
        Set(value As Double)
            _Value_Lost = value
        End Set
    End Property

    Public Property Qty_Damaged() As Double
        Get
            Return (_Qty_Damaged)
        End Get
        Set(value As Double)
            _Qty_Damaged = value
        End Set
    End Property

    Public Property Weight_Damaged() As Double
        Get
            Return (_Weight_Damaged)
        End Get
        Set(value As Double)
            _Weight_Damaged = value
        End Set
    End Property

    Public Property Volume_Damaged() As Double
        Get
            Return (_Volume_Damaged)
        End Get
        Set(value As Double)
            _Volume_Damaged = value
        End Set
    End Property

    Public Property Pallet_Damaged() As Double
        Get
            Return (_Pallet_Damaged)
        End Get
        Set(value As Double)
            _Pallet_Damaged = value
        End Set
    End Property

    Public Property Value_Damaged() As Double
        Get
            Return (_Value_Damaged)
        End Get
        Set(value As Double)
            _Value_Damaged = value
        End Set
    End Property

    Public Property Qty_NeedReShipped() As Double
        Get
            Return (_Qty_NeedReShipped)
        End Get
        Set(value As Double)
            _Qty_NeedReShipped = value
        End Set
    End Property

    Public Property Weight_NeedReShipped() As Double
        Get
            Return (_Weight_NeedReShipped)
        End Get
        Set(value As Double)
            _Weight_NeedReShipped = value
        End Set
    End Property

    Public Property Volume_NeedReShipped() As Double
        Get
            Return (_Volume_NeedReShipped)
        End Get
        Set(value As Double)
            _Volume_NeedReShipped = value
        End Set
    End Property

    Public Property Pallet_NeedReShipped() As Double
        Get
            Return (_Pallet_NeedReShipped)
        End Get
        Set(value As Double)
            _Pallet_NeedReShipped = value
        End Set
    End Property

    Public Property Value_NeedReShipped() As Double
        Get
            Return (_Value_NeedReShipped)
        End Get
        Set(value As Double)
            _Value_NeedReShipped = value
        End Set
    End Property

    Public Property JobProblem_Index() As String
        Get
            Return (_JobProblem_Index)
        End Get
        Set(value As String)
            _JobProblem_Index = value
        End Set
    End Property

    Public Property JobProblem_Desc() As String
        Get
            Return (_JobProblem_Desc)
        End Get
        Set(value As String)
            _JobProblem_Desc = value
        End Set
    End Property

    Public Property ResponsibleParty_Index() As String
        Get
            Return (_ResponsibleParty_Index)
        End Get
        Set(value As String)
            _ResponsibleParty_Index = value
        End Set
    End Property

    Public Property JobSolution_Index() As String
        Get
            Return (_JobSolution_Index)
        End Get
        Set(value As String)
            _JobSolution_Index = value
        End Set
    End Property

    Public Property JobSolution_Desc() As String
        Get
            Return (_JobSolution_Desc)
        End Get
        Set(value As String)
            _JobSolution_Desc = value
        End Set
    End Property

    Public Property Comment() As String
        Get
            Return (_Comment)
        End Get
        Set(value As String)
            _Comment = value
        End Set
    End Property

    Public Property Customer_Index() As String
        Get
            Return (_Customer_Index)
        End Get
        Set(value As String)
            _Customer_Index = value
        End Set
    End Property

    Public Property Customer_Receive_Location_Index() As String
        Get
            Return (_Customer_Receive_Location_Index)
        End Get
        Set(value As String)
            _Customer_Receive_Location_Index = value
        End Set
    End Property

    Public Property Customer_Shipping_Index() As String
        Get
            Return (_Customer_Shipping_Index)
        End Get
        Set(value As String)
            _Customer_Shipping_Index = value
        End Set
    End Property

    Public Property Customer_Shipping_Location_Index() As String
        Get
            Return (_Customer_Shipping_Location_Index)
        End Get
        Set(value As String)
            _Customer_Shipping_Location_Index = value
        End Set
    End Property

    Public Property Department_Index() As String
        Get
            Return (_Department_Index)
        End Get
        Set(value As String)
            _Department_Index = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the Time_ properties, this date is passed to Insert without a Nothing test. It must
    ''' therefore hold a date that a SQL Server datetime accepts, from 1753 onward.
    ''' </summary>
    Public Property Appointment_Date() As Date
        Get
            Return (_Appointment_Date)
        End Get
        Set(value As Date)
            _Appointment_Date = value
        End Set
    End Property

    Public Property Appointment_Time() As String
        Get
            Return (_Appointment_Time)
        End Get
        Set(value As String)
            _Appointment_Time = value
        End Set
    End Property

    Public Property DocumentReturn_Method_Index() As String
        Get
            Return (_DocumentReturn_Method_Index)
        End Get
        Set(value As String)
            _DocumentReturn_Method_Index = value
        End Set
    End Property

    ''' <summary>
    ''' Set this to Nothing to make Insert store NULL for this time. Left alone, it keeps the
    ''' creation time of the object.
    ''' </summary>
    Public Property Time_ExpectedDocPickup() As Date
        Get
            Return (_Time_ExpectedDocPickup)
        End Get
        Set(value As Date)
            _Time_ExpectedDocPickup = value
        End Set
    End Property

    Public Property Time_ExpectedDeliveryToDestination() As Date
        Get
            Return (_Time_ExpectedDeliveryToDestination)
        End Get
        Set(value As Date)
            _Time_ExpectedDeliveryToDestination = value
        End Set
    End Property

    Public Property Time_ExpectedReturnPickup() As Date
        Get
            Return (_Time_ExpectedReturnPickup)
        End Get
        Set(value As Date)
            _Time_ExpectedReturnPickup = value
        End Set
    End Property

    Public Property Time_ExpectedDocReturnToOwner() As Date
        Get
            Return (_Time_ExpectedDocReturnToOwner)
        End Get
        Set(value As Date)
            _Time_ExpectedDocReturnToOwner = value
        End Set
    End Property

    Public Property Time_DocIssued() As Date
        Get
            Return (_Time_DocIssued)
        End Get
        Set(value As Date)
            _Time_DocIssued = value
        End Set
    End Property

    Public Property Time_DocPickup() As Date
        Get
            Return (_Time_DocPickup)
        End Get
        Set(value As Date)
            _Time_DocPickup = value
        End Set
    End Property

    Public Property Time_DocTripConfirmed() As Date
        Get
            Return (_Time_DocTripConfirmed)
        End Get
        Set(value As Date)
            _Time_DocTripConfirmed = value
        End Set
    End Property

    ''' <summary>
    ''' Setting this to Nothing makes Update send NULL to the item row, its linked trips and its
    ''' sales order in the same call.
    ''' </summary>
    Public Property Time_DeliveryToDestination() As Date
        Get
            Return (_Time_DeliveryToDestination)
        End Get
        Set(value As Date)
            _Time_DeliveryToDestination = value
        End Set
    End Property

    Public Property Time_ReturnPickup() As Date
        Get
            Return (_Time_ReturnPickup)
        End Get
        Set(value As Date)
            _Time_ReturnPickup = value
        End Set
    End Property

    Public Property Time_DocReturnedToDC() As Date
        Get
            Return (_Time_DocReturnedToDC)
        End Get
        Set(value As Date)
            _Time_DocReturnedToDC = value
        End Set
    End Property

    Public Property Time_DocReturnedToSource() As Date
        Get
            Return (_Time_DocReturnedToSource)
        End Get
        Set(value As Date)
            _Time_DocReturnedToSource = value
        End Set
    End Property

    Public Property Time_DocReturnedToOwner() As Date
        Get
            Return (_Time_DocReturnedToOwner)
        End Get
        Set(value As Date)
            _Time_DocReturnedToOwner = value
        End Set
    End Property

    Public Property Time_GoodsReturnToDC() As Date
        Get
            Return (_Time_GoodsReturnToDC)
        End Get
        Set(value As Date)
            _Time_GoodsReturnToDC = value
        End Set
    End Property

    Public Property Time_DocConfirmedByOwner() As Date
        Get
            Return (_Time_DocConfirmedByOwner)
        End Get
        Set(value As Date)
            _Time_DocConfirmedByOwner = value
        End Set
    End Property

    Public Property Time_GoodsReturnToSource() As Date
        Get
            Return (_Time_GoodsReturnToSource)
        End Get
        Set(value As Date)
            _Time_GoodsReturnToSource = value
        End Set
    End Property

    Public Property Time_GoodsReturnToOwner() As Date
        Get
            Return (_Time_GoodsReturnToOwner)
        End Get
        Set(value As Date)
            _Time_GoodsReturnToOwner = value
        End Set
    End Property

    Public Property Time_NextDeliveryToDestination() As Date
        Get
            Return (_Time_NextDeliveryToDestination)
        End Get
        Set(value As Date)
            _Time_NextDeliveryToDestination = value
        End Set
    End Property

    Public Property Time_NextReturnPickup() As Date
        Get
            Return (_Time_NextReturnPickup)
        End Get
        Set(value As Date)
            _Time_NextReturnPickup = value
        End Set
    End Property

    Public Property Mile_AtDestination() As Integer
        Get
            Return (_Mile_AtDestination)
        End Get
        Set(value As Integer)
            _Mile_AtDestination = value
        End Set
    End Property

    Public Property Ref_No1() As String
        Get
            Return (_Ref_No1)
        End Get
        Set(value As String)
            _Ref_No1 = value
        End Set
    End Property

    ''' <summary>
    ''' Both update methods send this flag. Insert does not include it in its column list.
    ''' </summary>
    Public Property chk_Problem() As Boolean
        Get
            Return (_chk_Problem)
        End Get
        Set(value As Boolean)
            _chk_Problem = value
        End Set
    End Property

    Public Property Ref_No2() As String
        Get
            Return (_Ref_No2)
        End Get
        Set(value As String)
            _Ref_No2 = value
        End Set
    End Property

    Public Property Ref_No3() As String
        Get
            Return (_Ref_No3)
        End Get
        Set(value As String)
            _Ref_No3 = value
        End Set
    End Property

    Public Property Ref_No4() As String
        Get
            Return (_Ref_No4)
        End Get
        Set(value As String)
            _Ref_No4 = value
        End Set
    End Property

    Public Property Ref_No5() As String
        Get
            Return (_Ref_No5)
        End Get
        Set(value As String)
            _Ref_No5 = value
        End Set
    End Property

    Public Property Flo1() As Double
        Get
            Return (_Flo1)
        End Get
        Set(value As Double)
            _Flo1 = value
        End Set
    End Property

    Public Property Flo2() As Double
        Get
            Return (_Flo2)
        End Get
        Set(value As Double)
            _Flo2 = value
        End Set
    End Property

    Public Property Flo3() As Double
        Get
            Return (_Flo3)
        End Get
        Set(value As Double)
            _Flo3 = value
        End Set
    End Property

    Public Property Flo4() As Double
        Get
            Return (_Flo4)
        End Get
        Set(value As Double)
            _Flo4 = value
        End Set
    End Property

    Public Property Flo5() As Double
        Get
            Return (_Flo5)
        End Get
        Set(value As Double)
            _Flo5 = value
        End Set
    End Property

    Public Property Flo6() As Double
        Get
            Return (_Flo6)
        End Get
        Set(value As Double)
            _Flo6 = value
        End Set
    End Property

    Public Property Flo7() As Double
        Get
            Return (_Flo7)
        End Get
        Set(value As Double)
            _Flo7 = value
        End Set
    End Property

    Public Property Flo8() As Double
        Get
            Return (_Flo8)
        End Get
        Set(value As Double)
            _Flo8 = value
        End Set
    End Property

    Public Property Flo9() As Double
        Get
            Return (_Flo9)
        End Get
        Set(value As Double)
            _Flo9 = value
        End Set
    End Property

    Public Property Flo10() As Double
        Get
            Return (_Flo10)
        End Get
        Set(value As Double)
            _Flo10 = value
        End Set
    End Property

    Public Property Str1() As String
        Get
            Return (_Str1)
        End Get
        Set(value As String)
            _Str1 = value
        End Set
    End Property

    Public Property Str2() As String
        Get
            Return (_Str2)
        End Get
        Set(value As String)
            _Str2 = value
        End Set
    End Property

    Public Property Str3() As String
        Get
            Return (_Str3)
        End Get
        Set(value As String)
            _Str3 = value
        End Set
    End Property

    Public Property Str4() As String
        Get
            Return (_Str4)
        End Get
        Set(value As String)
            _Str4 = value
        End Set
    End Property

    Public Property Str5() As String
        Get
            Return (_Str5)
        End Get
        Set(value As String)
            _Str5 = value
        End Set
    End Property

    Public Property Str6() As String
        Get
            Return (_Str6)
        End Get
        Set(value As String)
            _Str6 = value
        End Set
    End Property

    Public Property Str7() As String
        Get
            Return (_Str7)
        End Get
        Set(value As String)
            _Str7 = value
        End Set
    End Property

    Public Property Str8() As String
        Get
            Return (_Str8)
        End Get
        Set(value As String)
            _Str8 = value
        End Set
    End Property

    Public Property Str9() As String
        Get
            Return (_Str9)
        End Get
        Set(value As String)
            _Str9 = value
        End Set
    End Property

    Public Property Str10() As String
        Get
            Return (_Str10)
        End Get
        Set(value As String)
            _Str10 = value
        End Set
    End Property

    Public Property add_by() As String
        Get
            Return (_add_by)
        End Get
        Set(value As String)
            _add_by = value
        End Set
    End Property

    Public Property add_date() As Date
        Get
            Return (_add_date)
        End Get
        Set(value As Date)
            _add_date = value
        End Set
    End Property

    Public Property add_branch() As Integer
        Get
            Return (_add_branch)
        End Get
        Set(value As Integer)
            _add_branch = value
        End Set
    End Property

    Public Property update_by() As String
        Get
            Return (_update_by)
        End Get
        Set(value As String)
            _update_by = value
        End Set
    End Property

    Public Property update_date() As Date
        Get
            Return (_update_date)
        End Get
        Set(value As Date)
            _update_date = value
        End Set
    End Property

    Public Property update_branch() As Integer
        Get
            Return (_update_branch)
        End Get
        Set(value As Integer)
            _update_branch = value
        End Set
    End Property

    Public Property cancel_by() As String
        Get
            Return (_cancel_by)
        End Get
        Set(value As String)
            _cancel_by = value
        End Set
    End Property

    Public Property cancel_date() As String
        Get
            Return (_cancel_date)
        End Get
        Set(value As String)
            _cancel_date = value
        End Set
    End Property

    Public Property cancel_branch() As Integer
        Get
            Return (_cancel_branch)
        End Get
        Set(value As Integer)
            _cancel_branch = value
        End Set
    End Property

    Public Property Status() As Integer
        Get
            Return (_Status)
        End Get
        Set(value As Integer)
            _Status = value
        End Set
    End Property

    Public Property Time_ExpectedDeliveryToDestination_Remark() As String
        Get
            Return (_Time_ExpectedDeliveryToDestination_Remark)
        End Get
        Set(value As String)
            _Time_ExpectedDeliveryToDestination_Remark = value
        End Set
    End Property

    ''' <summary>
    ''' Written only by Insert, as an Int parameter.
    ''' </summary>
    Public Property Process_Id() As Integer
        Get
            Return _Process_Id
        End Get
        Set(value As Integer)
            _Process_Id = value
        End Set
    End Property

    Public Property IsTransportPaid() As Boolean
        Get
            Return _IsTransportPaid
        End Get
        Set(value As Boolean)
            _IsTransportPaid = value
        End Set
    End Property

    Public Property IsPacking() As Boolean
        Get
            Return _IsPacking
        End Get
        Set(value As Boolean)
            _IsPacking = value
        End Set
    End Property

    Public Property IsTransportCharged() As Boolean
        Get
            Return _IsTransportCharged
        End Get
        Set(value As Boolean)
            _IsTransportCharged = value
        End Set
    End Property
    Public Property IsSendOrPickup() As Integer
        Get
            Return _IsSendOrPickup
        End Get
        Set(value As Integer)
            _IsSendOrPickup = value
        End Set
    End Property

    Public Property IsDamage_Delivered() As Boolean
        Get
            Return _IsDamage_Delivered
        End Get
        Set(value As Boolean)
            _IsDamage_Delivered = value
        End Set
    End Property

    Public Property IsComplaint_Delivered() As Boolean
        Get
            Return _IsComplaint_Delivered
        End Get
        Set(value As Boolean)
            _IsComplaint_Delivered = value
        End Set
    End Property

    ''' <summary>
    ''' Use this for Insert and the Get methods, which read this object's own fields.
    ''' </summary>
    Sub New()
        ' Leaves objStatus at 0, which is ADDNEW, and leaves both the header and the list at
        ' Nothing. With this constructor, Update and Update_JobPrblam fail inside their Try
        ' blocks.
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Stores only the operation type. Update and Update_JobPrblam each need one of the two
    ''' constructors below.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        ' The parameterless base constructor still runs before this line, because Visual Basic
        ' inserts that call when a constructor does not make one itself.
        objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' Set only by the constructors that take an operation type. With the parameterless constructor
    ''' it keeps its default of 0.
    ''' </summary>
    Private objStatus As enuOperation_Type
    ''' <summary>
    ''' The object that Update_JobPrblam reads. It is held by reference, so changes made to its
    ''' properties after construction and before the call are the values written.
    ''' </summary>
    Private _objHeader As tb_TransportManifestItem
    Private _objCollectionItem As List(Of tb_TransportManifestItem)

    ''' <summary>
    ''' Use this with Update_JobPrblam, which writes the fields of objHeader, not those of this
    ''' object.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, _
                   ByVal objHeader As tb_TransportManifestItem)
        objStatus = Operation_Type
        _objHeader = objHeader
    End Sub

    ''' <summary>
    ''' Use this with Update, which writes each object in the list, not this object. The list is
    ''' kept by reference, so changes made to it before Update is called are what gets written.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, _
       ByVal objCollectionItem As List(Of tb_TransportManifestItem))
        objStatus = Operation_Type
        _objCollectionItem = objCollectionItem
    End Sub

    ''' <summary>
    ''' Replaces the contents of DataTable with every row that is not cancelled. Rows whose Status
    ''' is NULL are also left out, because NULL &lt;&gt; -1 is not true in SQL.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim strSQL As String = " "
        Try

            ' Every row whose Status is not -1 is loaded. The filter holds no parameters, so
            ' the text is fixed.
            strSQL = " SELECT     *  " & _
                     "FROM tb_TransportManifestItem " & _
                     " WHERE    Status <> -1 "
            SetSQLString = strSQL
            connectDB()
            Call EXEC_DataAdapter()

            ' Assigned only after EXEC_DataAdapter returns. If that call throws, _dataTable keeps
            ' its earlier contents.
            _dataTable = GetDataTable
        Catch ex As Exception
            ' Throw ex rethrows the same exception but restarts its stack trace at this line, so
            ' the trace the caller sees begins in this method rather than at the point where the
            ' query failed.
            Throw ex
        Finally
            ' Runs even when the query fails, so the connection opened above is always released.
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Loads the items of one manifest into DataTable. A manifest with no matching rows gives an
    ''' empty table, not Nothing.
    ''' </summary>
    Public Sub GetAllAsDataTable_ByIndex(ByVal TransportManifest_Index As String)
        Dim strSQL As String = " "
        Try

            strSQL = " SELECT     *  " & _
                     "FROM tb_TransportManifestItem "
            ' The index is joined into the SQL text. Each single quote is doubled so it stays
            ' inside the literal, so A'1 is sent as 'A''1'. Rows whose status is -1 are left out.
            strSQL += "  WHERE TransportManifest_Index = '" & Replace(TransportManifest_Index, "'", "''") & "' and    status <> -1 "
            SetSQLString = strSQL
            connectDB()
            Call EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Adds one row built from this object's own properties. No transaction is used, so the single
    ''' INSERT either succeeds or throws.
    ''' </summary>
    Public Sub Insert()
        Dim strSQL As String = " "
        Try

            ' add_date and update_date come from the server's getdate(). add_by, add_branch,
            ' update_by and update_branch come from the logged-in user and branch, so the matching
            ' properties are not used here. Columns absent from this list get whatever the table
            ' supplies. These include chk_Problem, the Is... flags, the goods-return times and the
            ' cancel fields.
            strSQL = " INSERT INTO tb_TransportManifestItem(" & _
                     "TransportManifest_Index,TransportManifestItem_Index,Process_Id,SalesOrder_Index,Withdraw_Index" & _
                      ",Order_Index,Invoice_No,DO_No,Qty_Shipped,Weight_Shipped" & _
                      ",Volume_Shipped,Pallet_Shipped,Value_Shipped,Qty_Delivered,Weight_Delivered" & _
                      ",Volume_Delivered,Pallet_Delivered,Value_Delivered,Qty_Returned,Weight_Returned" & _
                      ",Volume_Returned,Pallet_Returned,Value_Returned,Qty_Lost,Weight_Lost" & _
                      ",Volume_Lost,Pallet_Lost,Value_Lost,Qty_Damaged,Weight_Damaged" & _
                      ",Volume_Damaged,Pallet_Damaged,Value_Damaged,Qty_NeedReShipped,Weight_NeedReShipped" & _
                      ",Volume_NeedReShipped,Pallet_NeedReShipped,Value_NeedReShipped,JobProblem_Index,JobProblem_Desc" & _
                      ",ResponsibleParty_Index,JobSolution_Index,JobSolution_Desc,Comment,Customer_Index" & _
                      ",Customer_Receive_Location_Index,Customer_Shipping_Index,Customer_Shipping_Location_Index,Department_Index,Appointment_Date" & _
                      ",Appointment_Time,DocumentReturn_Method_Index,Time_ExpectedDocPickup,Time_ExpectedDeliveryToDestination,Time_ExpectedReturnPickup" & _
                      ",Time_ExpectedDocReturnToOwner,Time_DocIssued,Time_DocPickup,Time_DocTripConfirmed,Time_DeliveryToDestination" & _
                      ",Time_ReturnPickup,Time_DocReturnedToDC,Time_DocReturnedToSource,Time_DocReturnedToOwner,Time_DocConfirmedByOwner" & _
                      ",Time_NextDeliveryToDestination,Time_NextReturnPickup,Mile_AtDestination,Ref_No1,Ref_No2" & _
                      ",Ref_No3,Ref_No4,Ref_No5,Flo1,Flo2" & _
                      ",Flo3,Flo4,Flo5,Flo6,Flo7" & _
                      ",Flo8,Flo9,Flo10,Str1,Str2" & _
                      ",Str3,Str4,Str5,Str6,Str7" & _
                      ",Str8,Str9,Str10,add_by,add_date" & _
                      ",add_branch,update_by,update_date,update_branch,Status" & _
                     ")" & _
                     "       VALUES(" & _
                     "@TransportManifest_Index,@TransportManifestItem_Index,@Process_Id,@SalesOrder_Index,@Withdraw_Index" & _
                      ",@Order_Index,@Invoice_No,@DO_No,@Qty_Shipped,@Weight_Shipped" & _
                      ",@Volume_Shipped,@Pallet_Shipped,@Value_Shipped,@Qty_Delivered,@Weight_Delivered" & _
                      ",@Volume_Delivered,@Pallet_Delivered,@Value_Delivered,@Qty_Returned,@Weight_Returned" & _
                      ",@Volume_Returned,@Pallet_Returned,@Value_Returned,@Qty_Lost,@Weight_Lost" & _
                      ",@Volume_Lost,@Pallet_Lost,@Value_Lost,@Qty_Damaged,@Weight_Damaged" & _
                      ",@Volume_Damaged,@Pallet_Damaged,@Value_Damaged,@Qty_NeedReShipped,@Weight_NeedReShipped" & _
                      ",@Volume_NeedReShipped,@Pallet_NeedReShipped,@Value_NeedReShipped,@JobProblem_Index,@JobProblem_Desc" & _
                      ",@ResponsibleParty_Index,@JobSolution_Index,@JobSolution_Desc,@Comment,@Customer_Index" & _
                      ",@Customer_Receive_Location_Index,@Customer_Shipping_Index,@Customer_Shipping_Location_Index,@Department_Index,@Appointment_Date" & _
                      ",@Appointment_Time,@DocumentReturn_Method_Index,@Time_ExpectedDocPickup,@Time_ExpectedDeliveryToDestination,@Time_ExpectedReturnPickup" & _
                      ",@Time_ExpectedDocReturnToOwner,@Time_DocIssued,@Time_DocPickup,@Time_DocTripConfirmed,@Time_DeliveryToDestination" & _
                      ",@Time_ReturnPickup,@Time_DocReturnedToDC,@Time_DocReturnedToSource,@Time_DocReturnedToOwner,@Time_DocConfirmedByOwner" & _
                      ",@Time_NextDeliveryToDestination,@Time_NextReturnPickup,@Mile_AtDestination,@Ref_No1,@Ref_No2" & _
                      ",@Ref_No3,@Ref_No4,@Ref_No5,@Flo1,@Flo2" & _
                      ",@Flo3,@Flo4,@Flo5,@Flo6,@Flo7" & _
                      ",@Flo8,@Flo9,@Flo10,@Str1,@Str2" & _
                      ",@Str3,@Str4,@Str5,@Str6,@Str7" & _
                      ",@Str8,@Str9,@Str10,@add_by,getdate()" & _
                      ",@add_branch,@update_by,getdate(),@update_branch,@Status" & _
                     ")"

            ' Every @name in the VALUES list needs a parameter here. Names are matched, not
            ' positions, so the order of these lines does not matter. SqlClient ignores the size
            ' given for Int, Float and DateTime. For VarChar and NVarChar it cuts a longer string
            ' to the given size, so a 14-character index is sent as its first 13 characters.
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@TransportManifest_Index", SqlDbType.VarChar, 13).Value = _TransportManifest_Index
                .Add("@TransportManifestItem_Index", SqlDbType.VarChar, 13).Value = _TransportManifestItem_Index
                .Add("@Process_Id", SqlDbType.Int, 10).Value = _Process_Id
                .Add("@SalesOrder_Index", SqlDbType.VarChar, 13).Value = _SalesOrder_Index
                .Add("@Withdraw_Index", SqlDbType.VarChar, 13).Value = _Withdraw_Index
                .Add("@Order_Index", SqlDbType.VarChar, 13).Value = _Order_Index
                .Add("@Invoice_No", SqlDbType.VarChar, 50).Value = _Invoice_No
                .Add("@DO_No", SqlDbType.VarChar, 50).Value = _DO_No
                .Add("@Qty_Shipped", SqlDbType.Float, 15).Value = _Qty_Shipped
                .Add("@Weight_Shipped", SqlDbType.Float, 15).Value = _Weight_Shipped
                .Add("@Volume_Shipped", SqlDbType.Float, 15).Value = _Volume_Shipped
                .Add("@Pallet_Shipped", SqlDbType.Float, 15).Value = _Pallet_Shipped
                .Add("@Value_Shipped", SqlDbType.Float, 15).Value = _Value_Shipped
                .Add("@Qty_Delivered", SqlDbType.Float, 15).Value = _Qty_Delivered
                .Add("@Weight_Delivered", SqlDbType.Float, 15).Value = _Weight_Delivered
                .Add("@Volume_Delivered", SqlDbType.Float, 15).Value = _Volume_Delivered
                .Add("@Pallet_Delivered", SqlDbType.Float, 15).Value = _Pallet_Delivered
                .Add("@Value_Delivered", SqlDbType.Float, 15).Value = _Value_Delivered
                .Add("@Qty_Returned", SqlDbType.Float, 15).Value = _Qty_Returned
                .Add("@Weight_Returned", SqlDbType.Float, 15).Value = _Weight_Returned
                .Add("@Volume_Returned", SqlDbType.Float, 15).Value = _Volume_Returned
                .Add("@Pallet_Returned", SqlDbType.Float, 15).Value = _Pallet_Returned
                .Add("@Value_Returned", SqlDbType.Float, 15).Value = _Value_Returned
                .Add("@Qty_Lost", SqlDbType.Float, 15).Value = _Qty_Lost
                .Add("@Weight_Lost", SqlDbType.Float, 15).Value = _Weight_Lost
                .Add("@Volume_Lost", SqlDbType.Float, 15).Value = _Volume_Lost
                .Add("@Pallet_Lost", SqlDbType.Float, 15).Value = _Pallet_Lost
                .Add("@Value_Lost", SqlDbType.Float, 15).Value = _Value_Lost
                .Add("@Qty_Damaged", SqlDbType.Float, 15).Value = _Qty_Damaged
                .Add("@Weight_Damaged", SqlDbType.Float, 15).Value = _Weight_Damaged
                .Add("@Volume_Damaged", SqlDbType.Float, 15).Value = _Volume_Damaged
                .Add("@Pallet_Damaged", SqlDbType.Float, 15).Value = _Pallet_Damaged
                .Add("@Value_Damaged", SqlDbType.Float, 15).Value = _Value_Damaged
                .Add("@Qty_NeedReShipped", SqlDbType.Float, 15).Value = _Qty_NeedReShipped
                .Add("@Weight_NeedReShipped", SqlDbType.Float, 15).Value = _Weight_NeedReShipped
                .Add("@Volume_NeedReShipped", SqlDbType.Float, 15).Value = _Volume_NeedReShipped
                .Add("@Pallet_NeedReShipped", SqlDbType.Float, 15).Value = _Pallet_NeedReShipped
                .Add("@Value_NeedReShipped", SqlDbType.Float, 15).Value = _Value_NeedReShipped
                .Add("@JobProblem_Index", SqlDbType.VarChar, 13).Value = _JobProblem_Index
                ' The problem and solution descriptions are bound with size 500 both here and in
                ' Update_JobPrblam, so both methods cut a longer text at the same length.
                .Add("@JobProblem_Desc", SqlDbType.VarChar, 500).Value = _JobProblem_Desc
                .Add("@ResponsibleParty_Index", SqlDbType.VarChar, 13).Value = _ResponsibleParty_Index
                .Add("@JobSolution_Index", SqlDbType.VarChar, 13).Value = _JobSolution_Index
                .Add("@JobSolution_Desc", SqlDbType.VarChar, 500).Value = _JobSolution_Desc
                .Add("@Comment", SqlDbType.VarChar, 500).Value = _Comment
                .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _Customer_Index
                .Add("@Customer_Receive_Location_Index", SqlDbType.VarChar, 13).Value = _Customer_Receive_Location_Index
                .Add("@Customer_Shipping_Index", SqlDbType.VarChar, 13).Value = _Customer_Shipping_Index
                .Add("@Customer_Shipping_Location_Index", SqlDbType.VarChar, 13).Value = _Customer_Shipping_Location_Index
                .Add("@Department_Index", SqlDbType.VarChar, 13).Value = _Department_Index
                ' Date.MinValue is not turned into NULL here. A year-1 appointment is sent as
                ' given and cannot fit a datetime parameter, so the INSERT throws.
                .Add("@Appointment_Date", SqlDbType.DateTime, 23).Value = _Appointment_Date
                .Add("@Appointment_Time", SqlDbType.VarChar, 100).Value = _Appointment_Time
                .Add("@DocumentReturn_Method_Index", SqlDbType.VarChar, 50).Value = _DocumentReturn_Method_Index
                ' Comparing a Date with Nothing compares it with Date.MinValue. IIf returns
                ' Object, so the parameter receives either DBNull.Value or the boxed Date. IIf
                ' evaluates both arguments, which does no harm here because both are plain field
                ' reads.
                .Add("@Time_ExpectedDocPickup", SqlDbType.DateTime, 23).Value = IIf(_Time_ExpectedDocPickup = Nothing, DBNull.Value, _Time_ExpectedDocPickup)
                .Add("@Time_ExpectedDeliveryToDestination", SqlDbType.DateTime, 23).Value = IIf(_Time_ExpectedDeliveryToDestination = Nothing, DBNull.Value, _Time_ExpectedDeliveryToDestination)
                .Add("@Time_ExpectedReturnPickup", SqlDbType.DateTime, 23).Value = IIf(_Time_ExpectedReturnPickup = Nothing, DBNull.Value, _Time_ExpectedReturnPickup)
                .Add("@Time_ExpectedDocReturnToOwner", SqlDbType.DateTime, 23).Value = IIf(_Time_ExpectedDocReturnToOwner = Nothing, DBNull.Value, _Time_ExpectedDocReturnToOwner)
                .Add("@Time_DocIssued", SqlDbType.DateTime, 23).Value = IIf(_Time_DocIssued = Nothing, DBNull.Value, _Time_DocIssued)
                .Add("@Time_DocPickup", SqlDbType.DateTime, 23).Value = IIf(_Time_DocPickup = Nothing, DBNull.Value, _Time_DocPickup)
                .Add("@Time_DocTripConfirmed", SqlDbType.DateTime, 23).Value = IIf(_Time_DocTripConfirmed = Nothing, DBNull.Value, _Time_DocTripConfirmed)
                .Add("@Time_DeliveryToDestination", SqlDbType.DateTime, 23).Value = IIf(_Time_DeliveryToDestination = Nothing, DBNull.Value, _Time_DeliveryToDestination)
                .Add("@Time_ReturnPickup", SqlDbType.DateTime, 23).Value = IIf(_Time_ReturnPickup = Nothing, DBNull.Value, _Time_ReturnPickup)
                .Add("@Time_DocReturnedToDC", SqlDbType.DateTime, 23).Value = IIf(_Time_DocReturnedToDC = Nothing, DBNull.Value, _Time_DocReturnedToDC)
                .Add("@Time_DocReturnedToSource", SqlDbType.DateTime, 23).Value = IIf(_Time_DocReturnedToSource = Nothing, DBNull.Value, _Time_DocReturnedToSource)
                .Add("@Time_DocReturnedToOwner", SqlDbType.DateTime, 23).Value = IIf(_Time_DocReturnedToOwner = Nothing, DBNull.Value, _Time_DocReturnedToOwner)
                .Add("@Time_DocConfirmedByOwner", SqlDbType.DateTime, 23).Value = IIf(_Time_DocConfirmedByOwner = Nothing, DBNull.Value, _Time_DocConfirmedByOwner)
                .Add("@Time_NextDeliveryToDestination", SqlDbType.DateTime, 23).Value = IIf(_Time_NextDeliveryToDestination = Nothing, DBNull.Value, _Time_NextDeliveryToDestination)
                .Add("@Time_NextReturnPickup", SqlDbType.DateTime, 23).Value = IIf(_Time_NextReturnPickup = Nothing, DBNull.Value, _Time_NextReturnPickup)
                .Add("@Mile_AtDestination", SqlDbType.Int, 10).Value = _Mile_AtDestination
                .Add("@Ref_No1", SqlDbType.VarChar, 50).Value = _Ref_No1
                .Add("@Ref_No2", SqlDbType.VarChar, 50).Value = _Ref_No2
                .Add("@Ref_No3", SqlDbType.VarChar, 50).Value = _Ref_No3
                .Add("@Ref_No4", SqlDbType.VarChar, 50).Value = _Ref_No4
                .Add("@Ref_No5", SqlDbType.VarChar, 50).Value = _Ref_No5
                .Add("@Flo1", SqlDbType.Float, 15).Value = _Flo1
                .Add("@Flo2", SqlDbType.Float, 15).Value = _Flo2
                .Add("@Flo3", SqlDbType.Float, 15).Value = _Flo3
                .Add("@Flo4", SqlDbType.Float, 15).Value = _Flo4
                .Add("@Flo5", SqlDbType.Float, 15).Value = _Flo5
                .Add("@Flo6", SqlDbType.Float, 15).Value = _Flo6
                .Add("@Flo7", SqlDbType.Float, 15).Value = _Flo7
                .Add("@Flo8", SqlDbType.Float, 15).Value = _Flo8
                .Add("@Flo9", SqlDbType.Float, 15).Value = _Flo9
                .Add("@Flo10", SqlDbType.Float, 15).Value = _Flo10
                .Add("@Str1", SqlDbType.NVarChar, 100).Value = _Str1
                .Add("@Str2", SqlDbType.NVarChar, 100).Value = _Str2
                .Add("@Str3", SqlDbType.NVarChar, 100).Value = _Str3
                .Add("@Str4", SqlDbType.NVarChar, 100).Value = _Str4
                .Add("@Str5", SqlDbType.NVarChar, 100).Value = _Str5
                .Add("@Str6", SqlDbType.NVarChar, 100).Value = _Str6
                .Add("@Str7", SqlDbType.NVarChar, 100).Value = _Str7
                .Add("@Str8", SqlDbType.NVarChar, 100).Value = _Str8
                .Add("@Str9", SqlDbType.NVarChar, 100).Value = _Str9
                .Add("@Str10", SqlDbType.NVarChar, 100).Value = _Str10
                ' These values are read when Insert runs, not when the object was built, so the
                ' stored user and branch are those current at the moment of the insert.
                .Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Add("@add_branch", SqlDbType.Int, 10).Value = WV_Branch_ID
                .Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Add("@update_branch", SqlDbType.Int, 10).Value = WV_Branch_ID
                .Add("@Status", SqlDbType.Int, 10).Value = _Status
            End With

            SetSQLString = strSQL
            ' Each method that calls EXEC_Command sets the command type and execution kind itself
            ' instead of relying on values left by an earlier call on the shared command.
            SetCommandType = enuCommandType.SQL
            SetEXEC_TYPE = EXEC.NONEQUERY
            connectDB()
            Call EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            ' After an insert the DataTable property returns Nothing until one of the Get methods
            ' fills it again.
            _dataTable = Nothing
            ' The Finally block runs on success and on failure alike, so an insert that throws
            ' also leaves DataTable set to Nothing.
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Writes the delivery and document-return times, the problem flag, the mileage and the comment
    ''' of every item in the list. It then copies them to tb_SalesOrderTrip and tb_SalesOrder, all
    ''' in one transaction. It returns "Complete" only after the commit.
    ''' </summary>
    Public Function Update() As String
        Dim strSQL As String = " "
        Dim dtAccess As SqlClient.SqlTransaction
        Dim drSQL As SqlClient.SqlDataReader
        ' Called before the Try. If the connection or BeginTransaction fails, the exception
        ' reaches the caller directly and the Catch never runs its rollback.
        connectDB()

        ' The transaction belongs to the connection opened just above. disconnectDB in Finally
        ' closes that connection after the commit or the rollback.
        dtAccess = Connection.BeginTransaction

        ' Every statement in the loop runs on this one command, so binding the transaction here
        ' puts the item, trip and sales order updates for all items into one unit. SqlClient
        ' refuses to run a command whose Transaction is not set while its connection has a pending
        ' local transaction.
        SQLServerCommand.Transaction = dtAccess
        drSQL = Nothing
        Try
            ' Each item runs three statements in a fixed order: its manifest item row, then the
            ' sales order trip rows linked to that item, then its sales order. _objCollectionItem
            ' is set only by the constructor that takes a list. With any other constructor it is
            ' Nothing, the loop throws before any statement runs, and the empty transaction is
            ' rolled back. An empty list commits nothing and still returns "Complete".
            For Each objAddItem As tb_TransportManifestItem In _objCollectionItem

                ' Only the five times, chk_Problem, the mileage and the comment are written.
                ' Quantities, problem details and the other properties of the list items are left
                ' as stored.
                strSQL = " UPDATE tb_TransportManifestItem SET " & _
                          " Time_DeliveryToDestination=@Time_DeliveryToDestination" & _
                          "     ,Time_DocReturnedToDC=@Time_DocReturnedToDC" & _
                          "     ,Time_DocReturnedToSource=@Time_DocReturnedToSource" & _
                          "     ,Time_DocReturnedToOwner=@Time_DocReturnedToOwner" & _
                          "     ,Time_DocConfirmedByOwner=@Time_DocConfirmedByOwner" & _
                          "     ,chk_Problem=@chk_Problem" & _
                          "     ,Mile_AtDestination=@Mile_AtDestination" & _
                          "     ,Comment=@Comment" & _
                         "           WHERE          TransportManifestItem_Index = @TransportManifestItem_Index"
                With SQLServerCommand.Parameters
                    ' One command object serves all three statements for every item. The previous
                    ' statement's parameters must be removed first, or adding the same name again
                    ' would give the command duplicate parameters.
                    .Clear()
                    ' Bound with size 13, so an index longer than 13 characters is matched on its
                    ' first 13 characters only. All three statements for the item use this same
                    ' value.
                    .Add("@TransportManifestItem_Index", SqlDbType.VarChar, 13).Value = objAddItem.TransportManifestItem_Index
                    ' CDate("00:00:00") is a time with no date, so it equals Date.MinValue (1 Jan
                    ' 0001 at midnight), the same value a Date holds after being set to Nothing.
                    ' Such a value is sent as NULL, because a SQL Server datetime column starts in
                    ' 1753 and would reject year 1. The same test guards each of the five times in
                    ' all three statements below.
                    If objAddItem.Time_DeliveryToDestination = CDate("00:00:00") Then
                        .Add("@Time_DeliveryToDestination", SqlDbType.DateTime, 23).Value = DBNull.Value
                    Else
                        .Add("@Time_DeliveryToDestination", SqlDbType.DateTime, 23).Value = objAddItem.Time_DeliveryToDestination
                    End If
                    If objAddItem.Time_DocReturnedToDC = CDate("00:00:00") Then
                        .Add("@Time_DocReturnedToDC", SqlDbType.DateTime, 23).Value = DBNull.Value
                    Else
                        .Add("@Time_DocReturnedToDC", SqlDbType.DateTime, 23).Value = objAddItem.Time_DocReturnedToDC
                    End If
                    If objAddItem.Time_DocReturnedToSource = CDate("00:00:00") Then
                        .Add("@Time_DocReturnedToSource", SqlDbType.DateTime, 23).Value = DBNull.Value
                    Else
                        .Add("@Time_DocReturnedToSource", SqlDbType.DateTime, 23).Value = objAddItem.Time_DocReturnedToSource
                    End If
                    If objAddItem.Time_DocReturnedToOwner = CDate("00:00:00") Then
                        .Add("@Time_DocReturnedToOwner", SqlDbType.DateTime, 23).Value = DBNull.Value
                    Else
                        .Add("@Time_DocReturnedToOwner", SqlDbType.DateTime, 23).Value = objAddItem.Time_DocReturnedToOwner
                    End If
                    If objAddItem.Time_DocConfirmedByOwner = CDate("00:00:00") Then
                        .Add("@Time_DocConfirmedByOwner", SqlDbType.DateTime, 23).Value = DBNull.Value
                    Else
                        .Add("@Time_DocConfirmedByOwner", SqlDbType.DateTime, 23).Value = objAddItem.Time_DocConfirmedByOwner
                    End If
                    .Add("@Mile_AtDestination", SqlDbType.Int, 10).Value = objAddItem.Mile_AtDestination
                    ' A Boolean is sent to the bit column as 1 for True and 0 for False.
                    .Add("@chk_Problem", SqlDbType.Bit, 1).Value = objAddItem.chk_Problem
                    ' Bound with size 100 here but 500 in Insert. A 150-character comment stored
                    ' by Insert is therefore rewritten by Update as its first 100 characters, on
                    ' both the item row and the trip's str1.
                    .Add("@Comment", SqlDbType.VarChar, 100).Value = objAddItem.Comment
                End With

                SetSQLString = strSQL
                SetCommandType = enuCommandType.SQL
                SetEXEC_TYPE = EXEC.NONEQUERY
                ' If no item row has this index, zero rows change and the loop goes on to the trip
                ' and sales order statements for the same item.
                Call EXEC_Command()


                ' The trip rows are found by the item index they already carry, so assigning
                ' TransportManifestItem_Index the same value leaves it unchanged. When no trip is
                ' linked to the item, zero rows change and no error is raised, and the item update
                ' still commits.
                strSQL = " UPDATE tb_SalesOrderTrip SET " & _
                          "    TransportManifestItem_Index=@TransportManifestItem_Index" & _
                          "     ,Time_DeliveryToDestination=@Time_DeliveryToDestination" & _
                          "     ,Time_DocReturnedToSource=@Time_DocReturnedToSource" & _
                          "     ,Time_DocReturnedToDC=@Time_DocReturnedToDC" & _
                          "     ,Time_DocReturnedToOwner=@Time_DocReturnedToOwner" & _
                          "     ,Time_DocConfirmedByOwner=@Time_DocConfirmedByOwner" & _
                          "     ,Mile_AtDestination=@Mile_AtDestination" & _
                          "     ,str1=@str1" & _
                          "     ,Status=@Status" & _
                          "     ,Status_Manifest=@Status_Manifest" & _
                         "           WHERE          TransportManifestItem_Index = @TransportManifestItem_Index"
                With SQLServerCommand.Parameters
                    .Clear()
                    ' Added again even though the value is the same, because the Clear just above
                    ' removed every parameter of the previous statement.
                    .Add("@TransportManifestItem_Index", SqlDbType.VarChar, 13).Value = objAddItem.TransportManifestItem_Index
                    If objAddItem.Time_DeliveryToDestination = CDate("00:00:00") Then
                        .Add("@Time_DeliveryToDestination", SqlDbType.DateTime, 23).Value = DBNull.Value
                    Else
                        .Add("@Time_DeliveryToDestination", SqlDbType.DateTime, 23).Value = objAddItem.Time_DeliveryToDestination
                    End If
                    If objAddItem.Time_DocReturnedToDC = CDate("00:00:00") Then
                        .Add("@Time_DocReturnedToDC", SqlDbType.DateTime, 23).Value = DBNull.Value
                    Else
                        .Add("@Time_DocReturnedToDC", SqlDbType.DateTime, 23).Value = objAddItem.Time_DocReturnedToDC
                    End If
                    If objAddItem.Time_DocReturnedToSource = CDate("00:00:00") Then
                        .Add("@Time_DocReturnedToSource", SqlDbType.DateTime, 23).Value = DBNull.Value
                    Else
                        .Add("@Time_DocReturnedToSource", SqlDbType.DateTime, 23).Value = objAddItem.Time_DocReturnedToSource
                    End If
                    If objAddItem.Time_DocReturnedToOwner = CDate("00:00:00") Then
                        .Add("@Time_DocReturnedToOwner", SqlDbType.DateTime, 23).Value = DBNull.Value
                    Else
                        .Add("@Time_DocReturnedToOwner", SqlDbType.DateTime, 23).Value = objAddItem.Time_DocReturnedToOwner
                    End If
                    If objAddItem.Time_DocConfirmedByOwner = CDate("00:00:00") Then
                        .Add("@Time_DocConfirmedByOwner", SqlDbType.DateTime, 23).Value = DBNull.Value
                    Else
                        .Add("@Time_DocConfirmedByOwner", SqlDbType.DateTime, 23).Value = objAddItem.Time_DocConfirmedByOwner
                    End If
                    .Add("@Mile_AtDestination", SqlDbType.Int, 10).Value = objAddItem.Mile_AtDestination
                    ' The trip keeps the item's Comment in its str1 column. The item's Status goes
                    ' into both Status and Status_Manifest of the trip.
                    .Add("@str1", SqlDbType.VarChar, 100).Value = objAddItem.Comment
                    ' The Integer Status is sent as VarChar text for the trip's Status column as
                    ' well. For example, -1 goes as "-1", and a numeric column receives it through
                    ' the server's own conversion.
                    .Add("@Status", SqlDbType.VarChar, 100).Value = objAddItem.Status
                    ' Status is an Integer but is sent as VarChar text, so 2 goes as "2".
                    .Add("@Status_Manifest", SqlDbType.VarChar, 100).Value = objAddItem.Status


                End With

                SetSQLString = strSQL
                SetCommandType = enuCommandType.SQL
                SetEXEC_TYPE = EXEC.NONEQUERY
                ' After this statement the linked trips hold the same five times as the item row,
                ' inside the still-open transaction.
                Call EXEC_Command()


                ' The sales order is matched by the item's SalesOrder_Index, not by the item
                ' index. Every item in the list that points at the same sales order overwrites the
                ' same row, so the last such item in the list decides the stored times and
                ' Status_Manifest.
                strSQL = " UPDATE tb_SalesOrder SET " & _
                          "Time_DeliveryToDestination=@Time_DeliveryToDestination" & _
                          "     ,Time_DocReturnedToSource=@Time_DocReturnedToSource" & _
                          "     ,Time_DocReturnedToDC=@Time_DocReturnedToDC" & _
                          "     ,Time_DocReturnedToOwner=@Time_DocReturnedToOwner" & _
                          "     ,Time_DocConfirmedByOwner=@Time_DocConfirmedByOwner" & _
                          "     ,Status_Manifest=@Status_Manifest" & _
                         "           WHERE          SalesOrder_Index = @SalesOrder_Index"

                With SQLServerCommand.Parameters
                    .Clear()
                    ' An item whose SalesOrder_Index is empty updates only a sales order with an
                    ' empty index, and none if no such row exists, without raising an error.
                    .Add("@SalesOrder_Index", SqlDbType.VarChar, 13).Value = objAddItem.SalesOrder_Index
                    If objAddItem.Time_DeliveryToDestination = CDate("00:00:00") Then
                        .Add("@Time_DeliveryToDestination", SqlDbType.DateTime, 23).Value = DBNull.Value
                    Else
                        .Add("@Time_DeliveryToDestination", SqlDbType.DateTime, 23).Value = objAddItem.Time_DeliveryToDestination
                    End If
                    If objAddItem.Time_DocReturnedToDC = CDate("00:00:00") Then
                        .Add("@Time_DocReturnedToDC", SqlDbType.DateTime, 23).Value = DBNull.Value
                    Else
                        .Add("@Time_DocReturnedToDC", SqlDbType.DateTime, 23).Value = objAddItem.Time_DocReturnedToDC
                    End If
                    If objAddItem.Time_DocReturnedToSource = CDate("00:00:00") Then
                        .Add("@Time_DocReturnedToSource", SqlDbType.DateTime, 23).Value = DBNull.Value
                    Else
                        .Add("@Time_DocReturnedToSource", SqlDbType.DateTime, 23).Value = objAddItem.Time_DocReturnedToSource
                    End If
                    If objAddItem.Time_DocReturnedToOwner = CDate("00:00:00") Then
                        .Add("@Time_DocReturnedToOwner", SqlDbType.DateTime, 23).Value = DBNull.Value
                    Else
                        .Add("@Time_DocReturnedToOwner", SqlDbType.DateTime, 23).Value = objAddItem.Time_DocReturnedToOwner
                    End If
                    If objAddItem.Time_DocConfirmedByOwner = CDate("00:00:00") Then
                        .Add("@Time_DocConfirmedByOwner", SqlDbType.DateTime, 23).Value = DBNull.Value
                    Else
                        .Add("@Time_DocConfirmedByOwner", SqlDbType.DateTime, 23).Value = objAddItem.Time_DocConfirmedByOwner
                    End If
                    ' The sales order takes the same Status value that the trip received as
                    ' Status_Manifest.
                    .Add("@Status_Manifest", SqlDbType.VarChar, 100).Value = objAddItem.Status
                End With

                SetSQLString = strSQL
                SetCommandType = enuCommandType.SQL
                SetEXEC_TYPE = EXEC.NONEQUERY
                ' The third statement leaves its parameters on the command. The next item's first
                ' Clear removes them before that item's item-row update is built.
                Call EXEC_Command()

            Next


            ' Reached only when every statement for every item has succeeded.
            dtAccess.Commit()
            ' The function either returns this exact string or throws. A caller can therefore
            ' treat any return as success, and this includes an empty list, where nothing was
            ' written.
            Return "Complete"


        Catch ex As Exception
            ' The rollback also undoes the rows already written for earlier items in the list, so
            ' a failure on the last item leaves all three tables as they were before the call. The
            ' exception is then passed on to the caller.
            dtAccess.Rollback()
            ' The same exception object is rethrown, so its type and message reach the caller
            ' unchanged after the rollback.
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Writes the problem, solution, charge, damage and complaint fields of the single item given
    ''' to the constructor that takes one object. With another constructor _objHeader is Nothing,
    ''' reading it throws inside the Try, and the empty transaction is rolled back. Returns the item
    ''' index on success.
    ''' </summary>
    Public Function Update_JobPrblam() As String
        Dim strSQL As String = ""
        Dim dtAccess As SqlClient.SqlTransaction
        Dim drSQL As SqlClient.SqlDataReader
        connectDB()

        dtAccess = Connection.BeginTransaction

        ' As in Update, the shared command must carry the transaction before it can run on this
        ' connection.
        SQLServerCommand.Transaction = dtAccess
        drSQL = Nothing
        Try

            ' Only these ten columns change. Times, quantities, mileage, Comment and Status keep
            ' their stored values.
            strSQL = " UPDATE tb_TransportManifestItem SET " & _
                     "  JobProblem_Index=@JobProblem_Index" & _
                     "     ,JobProblem_Desc=@JobProblem_Desc" & _
                     "     ,ResponsibleParty_Index=@ResponsibleParty_Index" & _
                     "     ,JobSolution_Index=@JobSolution_Index" & _
                     "     ,JobSolution_Desc=@JobSolution_Desc" & _
                     "    ,isTransportCharged=@isTransportCharged" & _
                     "   ,isTransportPaid=@isTransportPaid" & _
                     "    ,IsDamage_Delivered=@IsDamage_Delivered" & _
                     "   ,IsComplaint_Delivered=@IsComplaint_Delivered" & _
                     "   ,chk_Problem=@chk_Problem" & _
                     "           WHERE          TransportManifestItem_Index = @TransportManifestItem_Index"
            With SQLServerCommand.Parameters
                ' Removes anything left on the shared command by an earlier call, such as the last
                ' sales order statement of a previous Update.
                .Clear()
                ' The row is chosen by TransportManifestItem_Index alone. An index that matches no
                ' row updates nothing and still returns that index.
                .Add("@TransportManifestItem_Index", SqlDbType.VarChar, 13).Value = _objHeader.TransportManifestItem_Index
                .Add("@JobProblem_Index", SqlDbType.VarChar, 13).Value = _objHeader.JobProblem_Index
                .Add("@JobProblem_Desc", SqlDbType.VarChar, 500).Value = _objHeader.JobProblem_Desc
                .Add("@ResponsibleParty_Index", SqlDbType.VarChar, 13).Value = _objHeader.ResponsibleParty_Index
                .Add("@JobSolution_Index", SqlDbType.VarChar, 13).Value = _objHeader.JobSolution_Index
                .Add("@JobSolution_Desc", SqlDbType.VarChar, 500).Value = _objHeader.JobSolution_Desc
                ' True is sent to each bit column as 1 and False as 0. All four Is flags start
                ' False on a new object, so an unset flag clears the stored one.
                .Add("@isTransportCharged", SqlDbType.Bit, 1).Value = _objHeader.IsTransportCharged
                .Add("@isTransportPaid", SqlDbType.Bit, 1).Value = _objHeader.IsTransportPaid
                .Add("@IsDamage_Delivered", SqlDbType.Bit, 1).Value = _objHeader.IsDamage_Delivered
                .Add("@IsComplaint_Delivered", SqlDbType.Bit, 1).Value = _objHeader.IsComplaint_Delivered
                .Add("@chk_Problem", SqlDbType.Bit, 1).Value = _objHeader.chk_Problem
            End With

            SetSQLString = strSQL
            SetCommandType = enuCommandType.SQL
            SetEXEC_TYPE = EXEC.NONEQUERY
            ' Only one statement runs, so the transaction just brackets it. The commit or the
            ' rollback decides whether all ten columns change together.
            Call EXEC_Command()


            dtAccess.Commit()
            ' Returns the index held on the header object, not a value read back from the
            ' database. The caller gets it even when no row matched.
            Return _objHeader.TransportManifestItem_Index

        Catch ex As Exception
            ' Undoes the single update. The exception then goes to the caller, so nothing is
            ' returned.
            dtAccess.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Counts the items of one manifest whose Status is not -1. It opens and closes no connection
    ''' itself, so the caller must have called connectDB first. The count is also left as text in
    ''' ScalarOutput.
    ''' </summary>
    Private Function isExistID(ByVal TransportManifest_Index As String) As Boolean
        ' Runs on the same shared command as the other methods, so calling it between building and
        ' running another statement would replace that statement's parameters.
        Try

            ' count(*) with no GROUP BY always yields exactly one row, so the scalar result is a
            ' number, 0 when the manifest has no rows that are not cancelled.
            Dim strSQL As String = " select count(*) from tb_TransportManifestItem where TransportManifest_Index = @TransportManifest_Index  "
            '==== เช็คสถานะห้ามโชว์สถานะยกเลิก ===
            strSQL &= " AND  Status <> @Status"

            SQLServerCommand.Parameters.Clear()

            ' Passed as a parameter, so the index needs no quote handling here, unlike
            ' GetAllAsDataTable_ByIndex.
            SQLServerCommand.Parameters.Add("@TransportManifest_Index", SqlDbType.VarChar, 13).Value = TransportManifest_Index
            ' Rows with Status -1 are excluded, and so are rows with a NULL Status, because NULL
            ' <> -1 is not true. This matches the filter used by the Get methods.
            SQLServerCommand.Parameters.Add("@Status", SqlDbType.Int, 10).Value = -1

            SetSQLString = strSQL
            SetCommandType = enuCommandType.SQL
            SetEXEC_TYPE = EXEC.SCALAR
            Call EXEC_Command()
            ' For example, three matching items give "3", which is neither "0" nor blank, so the
            ' function returns True.
            _scalarOutput = GetScalarOutput
            ' A blank scalar output is treated like a zero count, so both give False.
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            Else
                Return True
            End If



        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The operation kinds passed to the constructors. Insert and Value_Update are second names for
    ''' ADDNEW and UPDATE, so the enum has five distinct values under seven names.
    ''' </summary>
    Public Enum enuOperation_Type As Integer
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        ''' <summary>
        ''' An ordinary enum member with value 4, not a database null.
        ''' </summary>
        NULL = 4
        ''' <summary>
        ''' Two names share each of the values 0 and 1, so ToString on such a value may give either
        ''' name. Compare these values as numbers or enum members, not by their names.
        ''' </summary>
        Insert = ADDNEW
        Value_Update = UPDATE
    End Enum
End Class
