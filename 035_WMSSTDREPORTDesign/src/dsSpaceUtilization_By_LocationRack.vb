Partial Class dsSpaceUtilization_By_LocationRack

    Partial Class VIEW_SpaceUtilization_By_LocationRackDataTable

    End Class

End Class
