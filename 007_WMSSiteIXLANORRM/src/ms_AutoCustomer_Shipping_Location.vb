' Finds a customer shipping location by its Id, or creates one and returns its index. It builds on
' the ms_Customer_Shipping_Location data class and reuses that class's properties, its
' SQLServerCommand and its connect and execute helpers. AutoCustomer_Shipping_location runs the
' lookup first and calls InsertCustomer_Shipping_Location only when the lookup returns an empty
' string. The insert fills the inherited properties with a new auto-number index, the caller's
' values and fixed defaults, and Insert_Master then writes them. Both the lookup and Insert_Master
' clear the shared command's parameters and set its SQL text and execution type before running it.
' They open the connection and close it in Finally, so each command is fully set up before
' EXEC_Command.
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Formula
Public Class ms_AutoCustomer_Shipping_Location
    Inherits WMS_STD_Master_Datalayer.ms_Customer_Shipping_Location

    ''' <summary>
    ''' The operation type is passed unchanged to the base data class.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        MyBase.New(Operation_Type)
    End Sub

    Private _dataTable As New DataTable

    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property
    ''' <summary>
    ''' Holds the raw scalar from the last lookup: Nothing when no row matched, otherwise the index
    ''' text. It keeps that value until the next lookup.
    ''' </summary>
    Private _scalarOutput As String

    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

    ''' <summary>
    ''' This is find-or-create keyed on the Id. If an active row with Id "C01" exists, its index is
    ''' returned and nothing is inserted. Otherwise a new row is written and its newly allocated
    ''' index is returned. Name, address and pCustomer_Shipping_Index are used only on the insert
    ''' path.
    ''' </summary>
    Public Function AutoCustomer_Shipping_location(ByVal pCustomer_Shipping_Location_ID As String _
                                                   , ByVal pShipping_Location_Name As String _
                                                   , ByVal pAddress As String _
                                                   , Optional ByVal pCustomer_Shipping_Index As String = "") As String
        Try
            Dim _Customer_Shipping_Location_Index As String = ""
            ' Despite the method name, the lookup matches on Customer_Shipping_Location_Id, not on
            ' any name column.
            _Customer_Shipping_Location_Index = GetDataCustomer_Shipping_Location_ByCompany_Name(pCustomer_Shipping_Location_ID)
            ' An empty result means no row with this Id has a Status_Id other than -1.
            If _Customer_Shipping_Location_Index = "" Then
                _Customer_Shipping_Location_Index = InsertCustomer_Shipping_Location(pCustomer_Shipping_Location_ID _
                                                                                        , pShipping_Location_Name _
                                                                                        , pAddress _
                                                                                        , pCustomer_Shipping_Index)
            End If
            Return _Customer_Shipping_Location_Index
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function GetDataCustomer_Shipping_Location_ByCompany_Name(ByVal pCustomer_Shipping_Location_ID As String) As String
        Try
            ' Rows with Status_Id -1 are ignored, and TOP 1 keeps only one index if several rows
            ' share the Id. isnull turns a NULL index into '', which the caller also treats as not
            ' found.
            Me.SetSQLString = "SELECT TOP 1 isnull(Customer_Shipping_Location_Index,'') from ms_Customer_Shipping_Location Where Customer_Shipping_Location_Id = @Customer_Shipping_Location_Id and Status_Id <> -1"
            SQLServerCommand.Parameters.Clear()
            ' The 15-character width matches the Id parameter used by Insert_Master, so the lookup
            ' and the insert treat the Id the same way.
            SQLServerCommand.Parameters.Add("@Customer_Shipping_Location_Id", SqlDbType.VarChar, 15).Value = pCustomer_Shipping_Location_ID

            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
            Me.connectDB()
            Me.EXEC_Command()
            _scalarOutput = Me.GetScalarOutput
            ' ExecuteScalar-style execution gives Nothing when no row is returned, and that is
            ' turned into "" for the caller.
            If _scalarOutput Is Nothing Then
                Return "" ' not found
            Else
                Return _scalarOutput
            End If
        Catch ex As Exception
            Throw ex
        Finally
            ' The connection is closed on both success and failure, so the next command on this
            ' instance opens it again.
            Me.disconnectDB()
        End Try
    End Function


    ''' <summary>
    ''' It sets every inherited property that Insert_Master reads, then calls it. It returns the
    ''' index allocated here, not anything read back from the database.
    ''' </summary>
    Public Function InsertCustomer_Shipping_Location(ByVal pCustomer_Shipping_Location_ID As String,
                                                     ByVal pShipping_Location_Name As String,
                                                     ByVal pAddress As String,
                                                     Optional ByVal pCustomer_Shipping_Index As String = "") As String
        Try
            Dim _Sy_AutoNumber As New Sy_AutoNumber
            ' The index is taken from Sy_AutoNumber before the insert runs, so a failed insert
            ' still consumes a number.
            Customer_Shipping_Location_Index = _Sy_AutoNumber.getSys_Value("Customer_Shipping_Location_Index")
            _Sy_AutoNumber = Nothing
            ' A blank Id is allowed here, because Insert_Master replaces it with a generated Id.
            Customer_Shipping_Location_Id = pCustomer_Shipping_Location_ID
            Customer_Shipping_Index = pCustomer_Shipping_Index
            Shipping_Location_Name = pShipping_Location_Name
            Address = pAddress
            ' These fixed defaults fill every column the caller does not supply.
            District_Index = "-1"
            Province_Index = "-1"
            Postcode = ""
            Tel = ""
            Fax = ""
            Mobile = ""
            Email = ""
            ' AUTOINSERT marks rows created through this path rather than entered by hand.
            Remark = "AUTOINSERT"
            Contact_Person1 = ""
            Contact_Person2 = ""
            Contact_Person3 = ""
            Str3 = "1000000203"
            Str4 = ""
            Str5 = ""
            Route_Index = ""
            ' The Boolean result is not checked, because Insert_Master either returns True or
            ' throws.
            Insert_Master()

            Return Customer_Shipping_Location_Index
        Catch ex As Exception
            Throw ex
        End Try
    End Function


    ''' <summary>
    ''' Writes one row from the current property values, so those properties must be set before it
    ''' is called. It returns True on success and rethrows any failure after closing the connection.
    ''' </summary>
    Public Function Insert_Master() As Boolean
        Dim strSQL As String
        Try
            ' A blank or whitespace-only Id is replaced with one from getSys_ID, so a row is never
            ' written with an empty Id.
            If Trim(Customer_Shipping_Location_Id) = "" Then
                Dim _Sy_AutoNumber As New Sy_AutoNumber 'Add  12/05/2009
                Customer_Shipping_Location_Id = _Sy_AutoNumber.getSys_ID("Customer_Shipping_Location_Id")
                _Sy_AutoNumber = Nothing
            End If
            ' Each of the 29 columns is bound to a named parameter rather than concatenated into
            ' the text.
            strSQL = " INSERT INTO ms_Customer_Shipping_Location(" & _
                                                        "Customer_Shipping_Location_Index" & _
                                                        ",Customer_Shipping_Location_Id" & _
                                                        ",Customer_Shipping_Index" & _
                                                        ",Shipping_Location_Name" & _
                                                        ",Address" & _
                                                        ",District_Index" & _
                                                        ",Province_Index" & _
                                                        ",Postcode" & _
                                                        ",Tel" & _
                                                        ",Fax" & _
                                                        ",Mobile" & _
                                                        ",Email" & _
                                                        ",Remark" & _
                                                        ",contact_Person1" & _
                                                        ",contact_Person2" & _
                                                        ",contact_Person3" & _
                                                        ",Str1" & _
                                                        ",Str2" & _
                                                        ",Str3" & _
                                                        ",Str4" & _
                                                        ",Str5" & _
                                                        ",Str6" & _
                                                        ",Str7" & _
                                                        ",Str8" & _
                                                        ",Str9" & _
                                                        ",Str10" & _
                                                        ",add_by" & _
                                                        ",add_branch" & _
                                                        ",Route_Index" & _
                                                        ")" & _
            "       VALUES(@Customer_Shipping_Location_Index" & _
                                                        ",@Customer_Shipping_Location_Id" & _
                                                        ",@Customer_Shipping_Index" & _
                                                        ",@Shipping_Location_Name" & _
                                                        ",@Address" & _
                                                        ",@District_Index" & _
                                                        ",@Province_Index" & _
                                                        ",@Postcode" & _
                                                        ",@Tel" & _
                                                        ",@Fax" & _
                                                        ",@Mobile" & _
                                                        ",@Email" & _
                                                        ",@Remark" & _
                                                        ",@contact_Person1" & _
                                                        ",@contact_Person2" & _
                                                        ",@contact_Person3" & _
                                                        ",@Str1" & _
                                                        ",@Str2" & _
                                                        ",@Str3" & _
                                                        ",@Str4" & _
                                                        ",@Str5" & _
                                                        ",@Str6" & _
                                                        ",@Str7" & _
                                                        ",@Str8" & _
                                                        ",@Str9" & _
                                                        ",@Str10" & _
                                                        ",@add_by" & _
                                                        ",@add_branch" & _
                                                        ",@Route_Index" & _
                                                        ")"


            strSQL = strSQL
            With SQLServerCommand
                ' The command object is shared with the lookup, so old parameters must be cleared
                ' before this insert's parameters are added.
                .Parameters.Clear()
                .Parameters.Add("@Customer_Shipping_Location_Index", SqlDbType.VarChar, 13).Value = Customer_Shipping_Location_Index
                .Parameters.Add("@Customer_Shipping_Location_Id", SqlDbType.VarChar, 15).Value = Customer_Shipping_Location_Id
                .Parameters.Add("@Customer_Shipping_Index", SqlDbType.VarChar, 13).Value = Customer_Shipping_Index
                .Parameters.Add("@Shipping_Location_Name", SqlDbType.VarChar, 100).Value = Shipping_Location_Name
                .Parameters.Add("@Address", SqlDbType.VarChar, 255).Value = Address
                .Parameters.Add("@District_Index", SqlDbType.VarChar, 13).Value = District_Index
                .Parameters.Add("@Province_Index", SqlDbType.VarChar, 13).Value = Province_Index
                .Parameters.Add("@Postcode", SqlDbType.NVarChar, 100).Value = Postcode
                .Parameters.Add("@Tel", SqlDbType.NVarChar, 100).Value = Tel
                .Parameters.Add("@Fax", SqlDbType.NVarChar, 100).Value = Fax
                .Parameters.Add("@Mobile", SqlDbType.NVarChar, 100).Value = Mobile
                .Parameters.Add("@Email", SqlDbType.NVarChar, 100).Value = Email
                .Parameters.Add("@Remark", SqlDbType.NVarChar, 255).Value = Remark
                .Parameters.Add("@Contact_Person1", SqlDbType.NVarChar, 100).Value = Contact_Person1
                .Parameters.Add("@Contact_Person2", SqlDbType.NVarChar, 100).Value = Contact_Person2
                .Parameters.Add("@Contact_Person3", SqlDbType.NVarChar, 100).Value = Contact_Person3
                ' Parameters are bound by name, so adding Route_Index before the Str parameters
                ' has no effect on which column gets which value.
                .Parameters.Add("@Route_Index", SqlDbType.VarChar, 100).Value = Route_Index
                ' Str1, Str2 and Str6 to Str10 are always written as empty strings. Only Str3 to
                ' Str5 come from properties.
                .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = ""
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = ""
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = Str3
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = Str4
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = Str5
                .Parameters.Add("@Str6", SqlDbType.NVarChar, 255).Value = ""
                .Parameters.Add("@Str7", SqlDbType.NVarChar, 100).Value = ""
                .Parameters.Add("@Str8", SqlDbType.NVarChar, 100).Value = ""
                .Parameters.Add("@Str9", SqlDbType.NVarChar, 2000).Value = ""
                .Parameters.Add("@Str10", SqlDbType.NVarChar, 2000).Value = ""
                ' The audit columns come from the module-level user name and branch id, not from
                ' this object.
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int).Value = W_Module.WV_Branch_ID

            End With
            Me.SetSQLString = strSQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            ' NonQuery execution returns no result, so success is shown only by the absence of an
            ' exception.
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            Me.connectDB()
            Me.EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            ' The connection is closed whether the insert succeeds or throws.
            Me.disconnectDB()
            strSQL = Nothing
        End Try
    End Function

End Class
