''' <summary>
''' Status numbers that InvTransaction writes: an invoice header starts at Normal (1, the status the
''' print and confirm steps look for), and a memo item taken into an invoice moves from 3 (ready to
''' invoice) to 4, the status UPDATE_STATUS_PLANINVOICE counts its memo header complete by.
''' </summary>
Public Enum enumObjectStatus
    Normal = 1
End Enum

Public Enum enumStatus_DocumentPlan
    ภาษีหัก = 4
End Enum
