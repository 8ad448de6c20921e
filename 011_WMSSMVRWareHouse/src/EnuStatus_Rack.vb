''' <summary>
''' The state of a rack that getStatus_Layout gives and the print dashboard draws: shut down (0),
''' in use or empty (1), reserved (2), blocked (3).
''' </summary>
Public Enum EnuStatus_Rack
    InActive = 0
    Avaliable = 1
    Reservation = 2
    Blocked = 3
End Enum
