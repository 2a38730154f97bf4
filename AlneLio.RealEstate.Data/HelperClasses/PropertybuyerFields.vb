Imports System
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace HelperClasses

    ''' <summary>
    ''' Shared accessors for the Propertybuyer fields, used when building predicates, sort clauses
    ''' and projections. The class holds no state and caches nothing. Each property read calls
    ''' EntityFieldFactory.Create again.
    ''' </summary>
    Public Class PropertybuyerFields

        ''' <summary>
        ''' Gets an EntityField2 object which maps to the field with fieldindex PropertybuyerFieldIndex.Buyer
        ''' on entity Propertybuyer.
        ''' </summary>
        Public Shared ReadOnly Property Buyer() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' The enum member passed here decides which field comes back, not the property
                ' name. Renaming the property leaves the mapping alone. Changing the member
                ' retargets every query that reads Buyer. If the factory returns Nothing, CType
                ' passes Nothing through. If it returns any object that is not an EntityField2,
                ' the read throws InvalidCastException.
                Return CType(EntityFieldFactory.Create(PropertybuyerFieldIndex.Buyer), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>
        ''' Gets an EntityField2 object which maps to the field with fieldindex PropertybuyerFieldIndex.PropertyLead
        ''' on entity Propertybuyer.
        ''' </summary>
        Public Shared ReadOnly Property PropertyLead() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' Every property below repeats this one pattern. Each passes the
                ' PropertybuyerFieldIndex member that has its own name, so a new property is
                ' correct only when its name and enum member agree.
                Return CType(EntityFieldFactory.Create(PropertybuyerFieldIndex.PropertyLead), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>
        ''' Gets an EntityField2 object which maps to the field with fieldindex PropertybuyerFieldIndex.Createtimestamp
        ''' on entity Propertybuyer.
        ''' </summary>
        Public Shared ReadOnly Property Createtimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(PropertybuyerFieldIndex.Createtimestamp), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>
        ''' Gets an EntityField2 object which maps to the field with fieldindex PropertybuyerFieldIndex.Updatetimestamp
        ''' on entity Propertybuyer.
        ''' </summary>
        Public Shared ReadOnly Property Updatetimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(PropertybuyerFieldIndex.Updatetimestamp), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>
        ''' Gets an EntityField2 object which maps to the field with fieldindex PropertybuyerFieldIndex.Createuser
        ''' on entity Propertybuyer.
        ''' </summary>
        Public Shared ReadOnly Property Createuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(PropertybuyerFieldIndex.Createuser), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>
        ''' Gets an EntityField2 object which maps to the field with fieldindex PropertybuyerFieldIndex.Updateuser
        ''' on entity Propertybuyer.
        ''' </summary>
        Public Shared ReadOnly Property Updateuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(PropertybuyerFieldIndex.Updateuser), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>
        ''' Gets an EntityField2 object which maps to the field with fieldindex PropertybuyerFieldIndex.Offeramount
        ''' on entity Propertybuyer.
        ''' </summary>
        Public Shared ReadOnly Property Offeramount() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' All property types are the non-generic EntityField2, so the compiler does not
                ' tie Offeramount, Cashamount, Monthlypayment, Interestrate, Downpayment or
                ' Rentcredit to a value type. A comparison value of the wrong type is not caught
                ' at this line.
                Return CType(EntityFieldFactory.Create(PropertybuyerFieldIndex.Offeramount), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>
        ''' Gets an EntityField2 object which maps to the field with fieldindex PropertybuyerFieldIndex.Description
        ''' on entity Propertybuyer.
        ''' </summary>
        Public Shared ReadOnly Property Description() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(PropertybuyerFieldIndex.Description), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>
        ''' Gets an EntityField2 object which maps to the field with fieldindex PropertybuyerFieldIndex.Propertyvalue
        ''' on entity Propertybuyer.
        ''' </summary>
        Public Shared ReadOnly Property Propertyvalue() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(PropertybuyerFieldIndex.Propertyvalue), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>
        ''' Gets an EntityField2 object which maps to the field with fieldindex PropertybuyerFieldIndex.Offertype
        ''' on entity Propertybuyer.
        ''' </summary>
        Public Shared ReadOnly Property Offertype() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(PropertybuyerFieldIndex.Offertype), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>
        ''' Gets an EntityField2 object which maps to the field with fieldindex PropertybuyerFieldIndex.Cashamount
        ''' on entity Propertybuyer.
        ''' </summary>
        Public Shared ReadOnly Property Cashamount() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(PropertybuyerFieldIndex.Cashamount), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>
        ''' Gets an EntityField2 object which maps to the field with fieldindex PropertybuyerFieldIndex.Monthlypayment
        ''' on entity Propertybuyer.
        ''' </summary>
        Public Shared ReadOnly Property Monthlypayment() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(PropertybuyerFieldIndex.Monthlypayment), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>
        ''' Gets an EntityField2 object which maps to the field with fieldindex PropertybuyerFieldIndex.Interestrate
        ''' on entity Propertybuyer.
        ''' </summary>
        Public Shared ReadOnly Property Interestrate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(PropertybuyerFieldIndex.Interestrate), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>
        ''' Gets an EntityField2 object which maps to the field with fieldindex PropertybuyerFieldIndex.Paymentschedule
        ''' on entity Propertybuyer.
        ''' </summary>
        Public Shared ReadOnly Property Paymentschedule() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(PropertybuyerFieldIndex.Paymentschedule), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>
        ''' Gets an EntityField2 object which maps to the field with fieldindex PropertybuyerFieldIndex.Downpayment
        ''' on entity Propertybuyer.
        ''' </summary>
        Public Shared ReadOnly Property Downpayment() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(PropertybuyerFieldIndex.Downpayment), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>
        ''' Gets an EntityField2 object which maps to the field with fieldindex PropertybuyerFieldIndex.Rentcredit
        ''' on entity Propertybuyer.
        ''' </summary>
        Public Shared ReadOnly Property Rentcredit() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(PropertybuyerFieldIndex.Rentcredit), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property
    End Class


End Namespace
