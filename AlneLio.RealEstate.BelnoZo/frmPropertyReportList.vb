Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses


Public Class frmPropertyReportList
    Inherits frmList
    Public Sub New()
        ' Property reports use the shared uiReportList over a PropertyReportEntity collection.
        MyBase.New(New uiReportList, New EntityCollection(Of PropertyReportEntity))
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        GridLayoutName = "PropertyReportList"
    End Sub

End Class
