Imports AlneLio.RealEstate.Data.Builder
Public Class uiContractorTypeTextButton

    Sub New()

        ' Passes the ContractorType list type so the base control offers contractor types.
        MyBase.New(SelectionTypeBuilder.ListType.ContractorType)

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

    End Sub

End Class
