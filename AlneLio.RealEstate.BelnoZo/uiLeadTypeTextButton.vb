Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.Builder
Public Class uiLeadTypeTextButton

    Public Sub New()
        ' Ties this button to the lead type list.
        MyBase.New(SelectionTypeBuilder.ListType.LeadType)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

End Class
