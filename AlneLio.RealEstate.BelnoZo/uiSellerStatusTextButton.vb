' Selection text button that is fixed to the seller status list type, which it passes to the base
' constructor.
Imports DevExpress.XtraEditors
Imports AlneLio.RealEstate.Data.Builder


Public Class uiSellerStatusTextButton
    Inherits uiSelectionTextButton


    Public Sub New()
        MyBase.new(SelectionTypeBuilder.ListType.sellerstatus)
        InitializeComponent()
    End Sub

End Class
