Imports AlneLio.RealEstate.Data.Builder.SelectionTypeBuilder

Public Class uiPropertyTypeTextButton

    Public Sub New()
        ' Passes ListType.PropertyType so the base control lists property types.
        MyBase.New(ListType.PropertyType)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

End Class
