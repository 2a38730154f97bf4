' Exposes each field of the offer entity as a shared read-only property, so callers can name a
' field without holding an entity instance. Every getter passes the matching OfferFieldIndex
' member to EntityFieldFactory.Create and returns the resulting EntityField2, the LLBLGen Pro
' field type. No state is kept between calls, so the properties can be read in any order. Nothing
' is cached, so each read goes back to the factory. The property list must stay in step with the
' OfferFieldIndex members, because each getter names its index member directly.
Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace HelperClasses

    ''' <summary>
    ''' Field Creation Class for entity OfferEntity
    ''' </summary>
    Public Class OfferFields

        ''' <summary>
        ''' The getter has no backing field. The enum member passed to the factory is the only thing
        ''' tying this property to a field, so pointing it at a different OfferFieldIndex member
        ''' would make the property describe that other field while keeping this name.
        ''' </summary>
        Public Shared ReadOnly Property Purchaseofferid() As EntityField2
            Get
                Return EntityFieldFactory.Create(OfferFieldIndex.Purchaseofferid)
            End Get
        End Property 

        Public Shared ReadOnly Property Submissiondate() As EntityField2
            Get
                Return EntityFieldFactory.Create(OfferFieldIndex.Submissiondate)
            End Get
        End Property 

        Public Shared ReadOnly Property Offeramount() As EntityField2
            Get
                Return EntityFieldFactory.Create(OfferFieldIndex.Offeramount)
            End Get
        End Property 

        ''' <summary>
        ''' Each Counter-prefixed property takes its own index member, so Counterofferamount and
        ''' Offeramount are separate fields to the factory even though their names pair up.
        ''' </summary>
        Public Shared ReadOnly Property Counterofferamount() As EntityField2
            Get
                Return EntityFieldFactory.Create(OfferFieldIndex.Counterofferamount)
            End Get
        End Property 

        Public Shared ReadOnly Property Counterofferdate() As EntityField2
            Get
                Return EntityFieldFactory.Create(OfferFieldIndex.Counterofferdate)
            End Get
        End Property 

        Public Shared ReadOnly Property Description() As EntityField2
            Get
                Return EntityFieldFactory.Create(OfferFieldIndex.Description)
            End Get
        End Property 

        Public Shared ReadOnly Property Propertyvalue() As EntityField2
            Get
                Return EntityFieldFactory.Create(OfferFieldIndex.Propertyvalue)
            End Get
        End Property 

        Public Shared ReadOnly Property Offertype() As EntityField2
            Get
                Return EntityFieldFactory.Create(OfferFieldIndex.Offertype)
            End Get
        End Property 

        Public Shared ReadOnly Property Cashamount() As EntityField2
            Get
                Return EntityFieldFactory.Create(OfferFieldIndex.Cashamount)
            End Get
        End Property 

        Public Shared ReadOnly Property Monthlypayment() As EntityField2
            Get
                Return EntityFieldFactory.Create(OfferFieldIndex.Monthlypayment)
            End Get
        End Property 

        Public Shared ReadOnly Property Interestrate() As EntityField2
            Get
                Return EntityFieldFactory.Create(OfferFieldIndex.Interestrate)
            End Get
        End Property 

        Public Shared ReadOnly Property Paymentschedule() As EntityField2
            Get
                Return EntityFieldFactory.Create(OfferFieldIndex.Paymentschedule)
            End Get
        End Property 

        Public Shared ReadOnly Property Countercashamount() As EntityField2
            Get
                Return EntityFieldFactory.Create(OfferFieldIndex.Countercashamount)
            End Get
        End Property 

        Public Shared ReadOnly Property Countermonthlypayment() As EntityField2
            Get
                Return EntityFieldFactory.Create(OfferFieldIndex.Countermonthlypayment)
            End Get
        End Property 

        Public Shared ReadOnly Property Counterinterestrate() As EntityField2
            Get
                Return EntityFieldFactory.Create(OfferFieldIndex.Counterinterestrate)
            End Get
        End Property 

        Public Shared ReadOnly Property Counterpaymentschedule() As EntityField2
            Get
                Return EntityFieldFactory.Create(OfferFieldIndex.Counterpaymentschedule)
            End Get
        End Property 

        ''' <summary>
        ''' Updatetimestamp, Createtimestamp, Updateuser and Createuser appear with the same names
        ''' in each of these field classes but index different enums, so OfferFields.Createuser and
        ''' OffertemplateFields.Createuser are not interchangeable.
        ''' </summary>
        Public Shared ReadOnly Property Updatetimestamp() As EntityField2
            Get
                Return EntityFieldFactory.Create(OfferFieldIndex.Updatetimestamp)
            End Get
        End Property 

        Public Shared ReadOnly Property Createtimestamp() As EntityField2
            Get
                Return EntityFieldFactory.Create(OfferFieldIndex.Createtimestamp)
            End Get
        End Property 

        Public Shared ReadOnly Property Updateuser() As EntityField2
            Get
                Return EntityFieldFactory.Create(OfferFieldIndex.Updateuser)
            End Get
        End Property 

        Public Shared ReadOnly Property Createuser() As EntityField2
            Get
                Return EntityFieldFactory.Create(OfferFieldIndex.Createuser)
            End Get
        End Property 

        ''' <summary>
        ''' Downpayment, Rentcredit and Counterrentcredit come after the audit fields here, but that
        ''' order does not affect which field is returned, since each getter names its index member
        ''' explicitly.
        ''' </summary>
        Public Shared ReadOnly Property Downpayment() As EntityField2
            Get
                Return EntityFieldFactory.Create(OfferFieldIndex.Downpayment)
            End Get
        End Property 

        Public Shared ReadOnly Property Rentcredit() As EntityField2
            Get
                Return EntityFieldFactory.Create(OfferFieldIndex.Rentcredit)
            End Get
        End Property 

        Public Shared ReadOnly Property Counterrentcredit() As EntityField2
            Get
                Return EntityFieldFactory.Create(OfferFieldIndex.Counterrentcredit)
            End Get
        End Property 

        ''' <summary>
        ''' Discriminator is the last property, and a member added to OfferFieldIndex gets no
        ''' property here until one is written in this same form.
        ''' </summary>
        Public Shared ReadOnly Property Discriminator() As EntityField2
            Get
                Return EntityFieldFactory.Create(OfferFieldIndex.Discriminator)
            End Get
        End Property 


    End Class

End Namespace
