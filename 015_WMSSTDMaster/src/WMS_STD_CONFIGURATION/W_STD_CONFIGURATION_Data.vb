Namespace Global.WMS_STD_CONFIGURATION
    ''' <summary>Shared configuration class that the module screens import (Imports WMS_STD_CONFIGURATION.W_STD_CONFIGURATION_Data); they call none of its members.</summary>
    Public Class W_STD_CONFIGURATION_Data
    End Class
End Namespace
