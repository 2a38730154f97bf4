Imports System
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace HelperClasses

    ''' <summary>
    ''' Holds only the two fields Propertyid and Comparableid, both from
    ''' PropertycomparableFieldIndex. Nothing is cached, and each read calls the factory.
    ''' </summary>
    Public Class PropertycomparableFields

        ''' <summary>
        ''' Gets an EntityField2 object which maps to the field with fieldindex PropertycomparableFieldIndex.Propertyid
        ''' on entity Propertycomparable.
        ''' </summary>
        Public Shared ReadOnly Property Propertyid() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                Return CType(EntityFieldFactory.Create(PropertycomparableFieldIndex.Propertyid), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property

        ''' <summary>
        ''' Gets an EntityField2 object which maps to the field with fieldindex PropertycomparableFieldIndex.Comparableid
        ''' on entity Propertycomparable.
        ''' </summary>
        Public Shared ReadOnly Property Comparableid() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField2
            Get
                ' Comparableid and Propertyid each need their own enum member. Swapping the two
                ' members would reverse every filter built on them without any compile error.
                Return CType(EntityFieldFactory.Create(PropertycomparableFieldIndex.Comparableid), SD.LLBLGen.Pro.ORMSupportClasses.EntityField2)
            End Get
        End Property
    End Class


End Namespace
