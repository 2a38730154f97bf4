Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses


Public Class frmLenderReportList
    Inherits frmList
    Public Sub New()
        ' Lender reports use the shared uiReportList over a LenderReportEntity collection.
        MyBase.New(New uiReportList, New EntityCollection(Of LenderReportEntity))
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        GridLayoutName = "LenderReportList"
    End Sub


End Class
