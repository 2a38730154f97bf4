Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses


Public Class frmComparableReportList
    Inherits frmList
    Public Sub New()
        ' Comparable reports use the shared uiReportList over a ComparableReportEntity collection.
        MyBase.New(New uiReportList, New EntityCollection(Of ComparableReportEntity))
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        GridLayoutName = "ComparableReportList"
    End Sub

End Class
