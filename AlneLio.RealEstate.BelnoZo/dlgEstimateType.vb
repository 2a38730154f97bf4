''' <summary>
''' Selection-type dialog fixed to the estimate-type list.
''' </summary>
Public Class dlgEstimateType
    Inherits dlgSelectionType

    Public Sub New()
        MyBase.New(Global.AlneLio.RealEstate.Data.Builder.SelectionTypeBuilder.ListType.EstimateType)
        InitializeComponent()


    End Sub
End Class
