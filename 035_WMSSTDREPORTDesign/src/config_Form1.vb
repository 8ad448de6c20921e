''' <summary>
''' Holds plain values with no logic of its own: each property only stores and returns its backing
''' field, with no checks, defaults or events. config_ReportUserControl_Parameter_Control ties a
''' user control name and a control name to three more string names. Store_Proc_Parameter ties the
''' same pair of names to a parameter name and a value. Neither class reads or updates the other.
''' </summary>
Public Class config_ReportUserControl_Parameter_Control
    Private _userControl_Name As String
    Private _Control_Name As String
    Private _Control_Name_Parameter As String
    Private _StoreProc_Parameter_Name As String
    Private _Report_Parameter_Name As String

    ''' <summary>
    ''' Like every property here, an unset value reads back as Nothing, and Nothing or an empty
    ''' string is stored without complaint.
    ''' </summary>
    Public Property userControl_Name() As String
        Get
            Return _userControl_Name
        End Get
        Set(ByVal value As String)
            _userControl_Name = value
        End Set
    End Property
    Public Property Control_Name() As String
        Get
            Return _Control_Name
        End Get
        Set(ByVal value As String)
            _Control_Name = value
        End Set
    End Property
    Public Property Control_Name_Parameter() As String
        Get
            Return _Control_Name_Parameter
        End Get
        Set(ByVal value As String)
            _Control_Name_Parameter = value
        End Set
    End Property

    Public Property StoreProc_Parameter_Name() As String
        Get
            Return _StoreProc_Parameter_Name
        End Get
        Set(ByVal value As String)
            _StoreProc_Parameter_Name = value
        End Set
    End Property
    Public Property Report_Parameter_Name() As String
        Get
            Return _Report_Parameter_Name
        End Get
        Set(ByVal value As String)
            _Report_Parameter_Name = value
        End Set
    End Property
End Class

''' <summary>
''' Shares userControl_Name and Control_Name with the class above, so a caller can pair records of
''' both by those two values.
''' </summary>
Public Class Store_Proc_Parameter
    Private _userControl_Name As String
    Private _Control_Name As String
    Private _Parameter As String
    ''' <summary>
    ''' There is no As clause, so this field is Object, matching Parameter_Value, and it accepts any
    ''' value, including Nothing.
    ''' </summary>
    Private _Parameter_Value

    Public Property userControl_Name() As String
        Get
            Return _userControl_Name
        End Get
        Set(ByVal value As String)
            _userControl_Name = value
        End Set
    End Property
    Public Property Control_Name() As String
        Get
            Return _Control_Name
        End Get
        Set(ByVal value As String)
            _Control_Name = value
        End Set
    End Property
    Public Property Parameter() As String
        Get
            Return _Parameter
        End Get
        Set(ByVal value As String)
            _Parameter = value
        End Set
    End Property
    ''' <summary>
    ''' Typed as Object, so readers must convert the value themselves, and the setter keeps whatever
    ''' type it receives.
    ''' </summary>
    Public Property Parameter_Value() As Object
        Get
            Return _Parameter_Value
        End Get
        Set(ByVal value As Object)
            _Parameter_Value = value
        End Set
    End Property
End Class
