' Extends partial dsOrder with two nested classes that add no members.
Partial Public Class dsOrder

  Partial Public Class dtOrderDataTable
  End Class

  ''' <summary>
  ''' Not partial, so it is separate from dtOrderDataTable above.
  ''' </summary>
  Public Class dtOderDataTable

  End Class
End Class
