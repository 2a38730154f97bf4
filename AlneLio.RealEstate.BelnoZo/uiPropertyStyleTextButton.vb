Imports AlneLio.RealEstate.Data.Builder.SelectionTypeBuilder

Public Class uiPropertyStyleTextButton

    Public Sub New()
        ' Passes ListType.PropertyStyle so the base control lists property styles.
        MyBase.New(ListType.PropertyStyle)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

End Class
