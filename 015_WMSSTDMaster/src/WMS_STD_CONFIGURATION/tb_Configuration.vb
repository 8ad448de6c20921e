Namespace Global.WMS_STD_CONFIGURATION
    ''' <summary>Shared configuration class that the module screens import (Imports WMS_STD_CONFIGURATION.tb_Configuration); they call none of its members.</summary>
    Public Class tb_Configuration
    End Class
End Namespace
