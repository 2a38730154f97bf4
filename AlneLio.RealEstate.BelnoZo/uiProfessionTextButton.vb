Imports AlneLio.RealEstate.Data.Builder
Public Class uiProfessionTextButton

    Sub New()

        ' Passes the profession list type so the base control offers task professions.
        MyBase.New(SelectionTypeBuilder.ListType.TaskProfession)

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

End Class
