Imports AlneLio.RealEstate.Data.Builder
Public Class uiMaterialCategoryTextButton

    Sub New()

        ' Passes the MaterialCategory list type so the base control offers material categories.
        MyBase.New(SelectionTypeBuilder.ListType.MaterialCategory)

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

    End Sub

End Class
