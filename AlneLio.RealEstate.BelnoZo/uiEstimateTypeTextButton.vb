Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.Builder
Public Class uiEstimateTypeTextButton

    Public Sub New()
        ' Ties this button to the estimate type list.
        MyBase.New(SelectionTypeBuilder.ListType.EstimateType)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

End Class
