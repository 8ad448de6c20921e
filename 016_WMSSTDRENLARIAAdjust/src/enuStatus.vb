''' <summary>
''' Status of the withdrawal (tb_Withdraw.Status) that Adjust_Support.GenPickingList writes for a
''' count below the book: picked, waiting for WithdrawTransaction.Withdraw_Confirm, which sets 2
''' (confirmed) and refuses 2 and -1 (cancelled).
''' </summary>
Public Enum enuStatus
    Pick_Confirmed = 1
End Enum
