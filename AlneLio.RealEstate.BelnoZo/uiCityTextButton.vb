Imports AlneLio.RealEstate.Data.Builder.SelectionTypeBuilder.ListType
Public Class uiCityTextButton
    Inherits uiSelectionTextButton

    Public Sub New()
        ' Cities sets which list this picker offers, before InitializeComponent runs.
        MyBase.New(Cities)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

End Class
