Imports AlneLio.RealEstate.Data.EntityClasses

''' <summary>
''' Service areas of a contact: the area list with its picker. A picked area not yet listed is
''' added and reported through AreaAdded_Click, so the host can create the link row; removals are
''' reported through the list's RemoveArea_Click.
''' </summary>
Public Class uiContactLocation
    Inherits uiAreaList

    Public Event AreaAdded_Click(ByVal Area As AreaEntity)

    Protected Overrides Sub AreaSelected(ByVal Area As AreaEntity)
        If Area Is Nothing Then Return
        ' Matched by name, the key the hosts also use to find an area's link.
        For Each Location As AreaEntity In AreaLocations
            If Location.Areaname = Area.Areaname Then Return
        Next
        AreaLocations.Add(Area)
        RaiseEvent AreaAdded_Click(Area)
    End Sub

End Class
