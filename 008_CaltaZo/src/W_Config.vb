''' <summary>
''' The save modes the master edit screens compare their SaveType with (0 adds, 1 edits), and the
''' matching operation of the datalayer class they create.
''' </summary>
Public Class W_Config

    Public Enum Operation_Type
        New_Data = 0
        Update_Data = 1
        Delete_Data = 2
        Search = 3
    End Enum

End Class
