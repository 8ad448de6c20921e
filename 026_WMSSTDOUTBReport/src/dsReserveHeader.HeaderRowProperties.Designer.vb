Option Strict Off
Option Explicit On

Partial Public Class dsReserveHeader
    Inherits Global.System.Data.DataSet
    
    Partial Public Class VIEW_RPT_ReserveHeaderRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Flo1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Flo1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Flo1' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Flo1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Flo2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Flo2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Flo2' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Flo2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Flo3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Flo3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Flo3' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Flo3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Flo4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Flo4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Flo4' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Flo4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Flo5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Flo5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Flo5' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Flo5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property add_by() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.add_byColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'add_by' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.add_byColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property add_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.add_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'add_date' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.add_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property add_branch() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.add_branchColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'add_branch' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.add_branchColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property update_by() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.update_byColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'update_by' in table 'VIEW_RPT_ReserveHeader' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.update_byColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property update_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.update_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'update_date' in table 'VIEW_RPT_ReserveHeader' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.update_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property update_branch() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.update_branchColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'update_branch' in table 'VIEW_RPT_ReserveHeader' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.update_branchColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cancel_by() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.cancel_byColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cancel_by' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.cancel_byColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cancel_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.cancel_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cancel_date' in table 'VIEW_RPT_ReserveHeader' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.cancel_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cancel_branch() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.cancel_branchColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cancel_branch' in table 'VIEW_RPT_ReserveHeader' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.cancel_branchColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Status() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.StatusColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.StatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Salesman_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Salesman_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Salesman_Index' in table 'VIEW_RPT_ReserveHeader' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Salesman_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sales_Region_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Sales_Region_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sales_Region_Index' in table 'VIEW_RPT_ReserveHeader' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Sales_Region_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Promotion_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Promotion_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Promotion_Index' in table 'VIEW_RPT_ReserveHeader' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Promotion_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CommissionGroup_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.CommissionGroup_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CommissionGroup_Index' in table 'VIEW_RPT_ReserveHeader' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.CommissionGroup_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Supplier_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Supplier_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Supplier_Index' in table 'VIEW_RPT_ReserveHeader' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Supplier_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Customer_Id() As String
            Get
                Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Customer_IdColumn),String)
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Customer_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Customer_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Customer_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Customer_Name' in table 'VIEW_RPT_ReserveHeader' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Customer_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Address() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.AddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Address' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.AddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tel() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.TelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tel' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.TelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fax() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.FaxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fax' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.FaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Address_Shipping_Location() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Address_Shipping_LocationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Address_Shipping_Location' in table 'VIEW_RPT_ReserveHead"& _ 
                            "er' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Address_Shipping_LocationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Customer_Shipping_Location_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Customer_Shipping_Location_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Customer_Shipping_Location_Index' in table 'VIEW_RPT_Reserv"& _ 
                            "eHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Customer_Shipping_Location_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tel_Shipping_Location() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Tel_Shipping_LocationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tel_Shipping_Location' in table 'VIEW_RPT_ReserveHeader' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Tel_Shipping_LocationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fax_Shipping_Location() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Fax_Shipping_LocationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fax_Shipping_Location' in table 'VIEW_RPT_ReserveHeader' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Fax_Shipping_LocationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SupId() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.SupIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SupId' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.SupIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SupName() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.SupNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SupName' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.SupNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DesDoc() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.DesDocColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DesDoc' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.DesDocColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Carrier_Id() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Carrier_IdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Carrier_Id' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Carrier_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DesCar() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.DesCarColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DesCar' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.DesCarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Expr5() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Expr5Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Expr5' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Expr5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DesPro() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.DesProColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DesPro' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.DesProColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Supplier_Address() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Supplier_AddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Supplier_Address' in table 'VIEW_RPT_ReserveHeader' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Supplier_AddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Supplier_Tel() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Supplier_TelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Supplier_Tel' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Supplier_TelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Supplier_Fax() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Supplier_FaxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Supplier_Fax' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Supplier_FaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Supplier_Mobile() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Supplier_MobileColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Supplier_Mobile' in table 'VIEW_RPT_ReserveHeader' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Supplier_MobileColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Supplier_Email() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Supplier_EmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Supplier_Email' in table 'VIEW_RPT_ReserveHeader' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Supplier_EmailColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
