Option Strict Off
Option Explicit On

Partial Public Class dsReserveHeader
    Inherits Global.System.Data.DataSet
    
    Partial Public Class VIEW_RPT_ReserveItemDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As dsReserveHeader = New dsReserveHeader
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "VIEW_RPT_ReserveItemDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class VIEW_RPT_ReserveHeaderRow
        Inherits Global.System.Data.DataRow
        
        Private tableVIEW_RPT_ReserveHeader As VIEW_RPT_ReserveHeaderDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVIEW_RPT_ReserveHeader = CType(Me.Table,VIEW_RPT_ReserveHeaderDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Reserve_Index() As String
            Get
                Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Reserve_IndexColumn),String)
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Reserve_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Reserve_No() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Reserve_NoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Reserve_No' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Reserve_NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Reserve_Date() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Reserve_DateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Reserve_Date' in table 'VIEW_RPT_ReserveHeader' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Reserve_DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Carrier_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Carrier_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Carrier_Index' in table 'VIEW_RPT_ReserveHeader' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Carrier_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Customer_Receive_Location_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Customer_Receive_Location_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Customer_Receive_Location_Index' in table 'VIEW_RPT_Reserv"& _ 
                            "eHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Customer_Receive_Location_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Expected_Delivery_Date() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Expected_Delivery_DateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Expected_Delivery_Date' in table 'VIEW_RPT_ReserveHeader' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Expected_Delivery_DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Delivery_Date() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Delivery_DateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Delivery_Date' in table 'VIEW_RPT_ReserveHeader' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Delivery_DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Customer_Shipping_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Customer_Shipping_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Customer_Shipping_Index' in table 'VIEW_RPT_ReserveHeader'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Customer_Shipping_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Department_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Department_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Department_Index' in table 'VIEW_RPT_ReserveHeader' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Department_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DocumentType_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.DocumentType_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DocumentType_Index' in table 'VIEW_RPT_ReserveHeader' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.DocumentType_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.RemarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Remark' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.RemarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Credit_Term() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Credit_TermColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Credit_Term' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Credit_TermColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Currency_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Currency_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Currency_Index' in table 'VIEW_RPT_ReserveHeader' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Currency_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Exchange_Rate() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Exchange_RateColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Exchange_Rate' in table 'VIEW_RPT_ReserveHeader' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Exchange_RateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PaymentMethod_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.PaymentMethod_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PaymentMethod_Index' in table 'VIEW_RPT_ReserveHeader' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.PaymentMethod_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Payment_Ref() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Payment_RefColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Payment_Ref' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Payment_RefColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FullPaid_Date() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.FullPaid_DateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FullPaid_Date' in table 'VIEW_RPT_ReserveHeader' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.FullPaid_DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Amount() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.AmountColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Amount' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.AmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Discount_Percent() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Discount_PercentColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Discount_Percent' in table 'VIEW_RPT_ReserveHeader' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Discount_PercentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Discount_Amt() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Discount_AmtColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Discount_Amt' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Discount_AmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Deposit_Amt() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Deposit_AmtColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Deposit_Amt' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Deposit_AmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total_Amt() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Total_AmtColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_Amt' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Total_AmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VAT_Percent() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.VAT_PercentColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VAT_Percent' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.VAT_PercentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VAT() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.VATColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VAT' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.VATColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Net_Amt() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Net_AmtColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Net_Amt' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Net_AmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Str1() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Str1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Str1' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Str1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Str2() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Str2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Str2' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Str2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Str3() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Str3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Str3' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Str3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Str4() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Str4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Str4' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Str4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Str5() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Str5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Str5' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Str5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Str6() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Str6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Str6' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Str6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Str7() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Str7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Str7' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Str7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Str8() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Str8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Str8' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Str8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Str9() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Str9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Str9' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Str9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Str10() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_ReserveHeader.Str10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Str10' in table 'VIEW_RPT_ReserveHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_ReserveHeader.Str10Column) = value
            End Set
        End Property
        
    End Class
    
End Class
