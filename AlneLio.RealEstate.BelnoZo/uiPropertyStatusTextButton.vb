Imports AlneLio.RealEstate.Data.Builder.SelectionTypeBuilder

Public Class uiPropertyStatusTextButton

    Public Sub New()
        ' Passes ListType.PropertyStatus so the base control lists property statuses.
        MyBase.New(ListType.PropertyStatus)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

End Class
