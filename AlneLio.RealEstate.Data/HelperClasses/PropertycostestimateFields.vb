Imports System
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace HelperClasses

    ''' <summary>
    ''' Shared accessors for the Propertycostestimate fields. The declaration order here differs
    ''' from the other classes, but it has no effect, because each property maps through the enum
    ''' member it passes. Moving a property changes nothing.
    ''' </summary>
    Public Class PropertycostestimateFields

        ''' <summary>
        ''' Gets an EntityField2 object which maps to the field with fieldindex PropertycostestimateFieldIndex.Estimateid
        ''' on entity Propertycostestimate.
        ''' </summary>
        Public Shared ReadOnly Property Estimateid() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(PropertycostestimateFieldIndex.Estimateid), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>
        ''' Gets an EntityField2 object which maps to the field with fieldindex PropertycostestimateFieldIndex.Updatetimestamp
        ''' on entity Propertycostestimate.
        ''' </summary>
        Public Shared ReadOnly Property Updatetimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(PropertycostestimateFieldIndex.Updatetimestamp), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>
        ''' Gets an EntityField2 object which maps to the field with fieldindex PropertycostestimateFieldIndex.Createtimestamp
        ''' on entity Propertycostestimate.
        ''' </summary>
        Public Shared ReadOnly Property Createtimestamp() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(PropertycostestimateFieldIndex.Createtimestamp), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>
        ''' Gets an EntityField2 object which maps to the field with fieldindex PropertycostestimateFieldIndex.Updateuser
        ''' on entity Propertycostestimate.
        ''' </summary>
        Public Shared ReadOnly Property Updateuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(PropertycostestimateFieldIndex.Updateuser), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>
        ''' Gets an EntityField2 object which maps to the field with fieldindex PropertycostestimateFieldIndex.Createuser
        ''' on entity Propertycostestimate.
        ''' </summary>
        Public Shared ReadOnly Property Createuser() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(PropertycostestimateFieldIndex.Createuser), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>
        ''' Gets an EntityField2 object which maps to the field with fieldindex PropertycostestimateFieldIndex.Estimatename
        ''' on entity Propertycostestimate.
        ''' </summary>
        Public Shared ReadOnly Property Estimatename() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(PropertycostestimateFieldIndex.Estimatename), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>
        ''' Gets an EntityField2 object which maps to the field with fieldindex PropertycostestimateFieldIndex.Action
        ''' on entity Propertycostestimate.
        ''' </summary>
        Public Shared ReadOnly Property Action() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(PropertycostestimateFieldIndex.Action), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>
        ''' Gets an EntityField2 object which maps to the field with fieldindex PropertycostestimateFieldIndex.Estimatetype
        ''' on entity Propertycostestimate.
        ''' </summary>
        Public Shared ReadOnly Property Estimatetype() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(PropertycostestimateFieldIndex.Estimatetype), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>
        ''' Gets an EntityField2 object which maps to the field with fieldindex PropertycostestimateFieldIndex.Amount
        ''' on entity Propertycostestimate.
        ''' </summary>
        Public Shared ReadOnly Property Amount() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(PropertycostestimateFieldIndex.Amount), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>
        ''' Gets an EntityField2 object which maps to the field with fieldindex PropertycostestimateFieldIndex.Discriminator
        ''' on entity Propertycostestimate.
        ''' </summary>
        Public Shared ReadOnly Property Discriminator() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' This class spells the member Discriminator, while PropertyChartFields spells it
                ' Descriminator. Code that filters both entities must use each class's own
                ' spelling.
                Return CType(EntityFieldFactory.Create(PropertycostestimateFieldIndex.Discriminator), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>
        ''' Gets an EntityField2 object which maps to the field with fieldindex PropertycostestimateFieldIndex.Propertylead
        ''' on entity Propertycostestimate.
        ''' </summary>
        Public Shared ReadOnly Property Propertylead() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' VB identifiers are case-insensitive, so callers compile with Propertylead or
                ' PropertyLead. The field itself is PropertycostestimateFieldIndex.Propertylead,
                ' not the Propertybuyer member of the same name.
                Return CType(EntityFieldFactory.Create(PropertycostestimateFieldIndex.Propertylead), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property
    End Class


End Namespace
