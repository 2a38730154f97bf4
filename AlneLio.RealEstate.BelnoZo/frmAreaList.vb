' Sets up the area list window with its list control, an empty area collection and a grid layout
' name.
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Public Class frmAreaList

    Public Sub New()
        MyBase.New(New uiAreaDetailList, New EntityCollection(Of AreaEntity)())
        InitializeComponent()
        GridLayoutName = "AreaDetailList"
    End Sub

End Class
