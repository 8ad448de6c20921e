''' <summary>
''' Receive status of a plan document (tb_AdvanceShipNotice.StatusReceive ...). GR_Checked: its lines
''' are taken into a goods receipt, so the plan popups (StatusReceive &lt;&gt; -2) no longer offer it.
''' </summary>
Public Enum invDocument_Status
    GR_Checked = -2
End Enum
