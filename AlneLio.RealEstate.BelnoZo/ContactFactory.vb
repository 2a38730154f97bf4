' Opens the right detail form for a contact. ContactBuilder first turns the contact or its ID into
' its concrete entity subtype. GetContactForm then picks a form by that runtime type. Sellers,
' lenders and buyers are handed to their own factories, which choose further by module or
' discriminator.
Imports AlneLio.RealEstate.Data
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.Builder

Public Class ContactFactory

    Public Overloads Shared Function GetDetailForm(ByVal item As ContactEntity) As Form

        ' Reassigning the ByVal parameter changes only this local copy; the caller's reference
        ' still points to the original entity.
        item = ContactBuilder.GetContactType(item)

        Return GetContactForm(item)

    End Function

    Public Overloads Shared Function GetDetailForm(ByVal ID As String) As Form
      
        Return GetContactForm(ContactBuilder.GetContactType(ID))

    End Function

    Private Shared Function GetContactForm(ByVal item As IEntity2) As Form

        ' Select Case True tests the cases in order and takes the first true one, so the order
        ' decides the form for any entity that passes more than one TypeOf test.
        Select Case True
            Case TypeOf item Is DoorknockerEntity
                Return New frmDoorKnocker(CType(item, DoorknockerEntity))
            Case TypeOf item Is AgentEntity
                Return New frmAgent(CType(item, AgentEntity))
            Case TypeOf item Is SupplierEntity
                Return New frmSupplier(CType(item, SupplierEntity))
            Case TypeOf item Is ContractorEntity
                Return New frmContractor(CType(item, ContractorEntity))
            Case TypeOf item Is TeamEntity
                Return New frmTeam(CType(item, TeamEntity))
            Case TypeOf item Is BirdogEntity
                Return New frmBirdog(CType(item, BirdogEntity))
            Case TypeOf item Is SellerEntity
                Return SellerFactory.GetDetailForm(CType(item, SellerEntity))
            Case TypeOf item Is LenderEntity
                Return LenderFactory.GetDetailForm(CType(item, LenderEntity))
            Case TypeOf item Is BuyerEntity
                Return BuyerFactory.GetDetailForm(CType(item, BuyerEntity))
        End Select
        ' Reached when no type matches, including when the resolved item is Nothing, because
        ' TypeOf Nothing Is X is always False.
        Return Nothing
    End Function

End Class
