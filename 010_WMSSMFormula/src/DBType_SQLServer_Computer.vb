Partial Public Class DBType_SQLServer
    ''' <summary>
    ''' This workstation's name. Work tables shared by all workstations (temp_Allocate_Qty) keep
    ''' it in Computer_Name, so each computer reads and clears only its own rows.
    ''' </summary>
    Public Shared gComputerName As String = Environment.MachineName
End Class
