Namespace Global.WMS_STD_CONFIGURATION
    ''' <summary>Shared configuration class that the module screens import (Imports WMS_STD_CONFIGURATION.language); they call none of its members.</summary>
    Public Class language
    End Class
End Namespace
