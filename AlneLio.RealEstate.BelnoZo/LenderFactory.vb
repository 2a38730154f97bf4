' Maps a lender's Discriminator to its lender-type detail form.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.Builder

Public Class LenderFactory

    Public Overloads Shared Function GetDetailForm(ByVal item As LenderEntity) As Form
        ' A Discriminator outside these four values leaves the Select without a Return, so the
        ' function returns its default value, Nothing.
        Select Case item.Discriminator
            Case LenderBuilder.LenderTypes.Bank
                Dim form As New frmBank(item)
                Return form
            Case LenderBuilder.LenderTypes.HardMoney
                Dim form As New frmHardMoney(item)
                Return form
            Case LenderBuilder.LenderTypes.NoteBuyer
                Dim form As New frmNotebuyer(item)
                Return form
            Case LenderBuilder.LenderTypes.PrivateLender
                Dim form As New frmPrivateLender(item)
                Return form
        End Select
    End Function

End Class
