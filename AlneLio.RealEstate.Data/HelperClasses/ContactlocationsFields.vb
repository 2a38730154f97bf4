' Supplies the four columns of the contact-locations entity as shared EntityField2 values for
' LLBLGen query code, such as predicates, sort clauses and projections. Each getter hands one
' ContactlocationsFieldIndex member to EntityFieldFactory.Create and returns what it gets. The
' constructor is empty and the class has no fields, so there is no state to keep and no call order
' to respect.
Imports System
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.CollectionClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.ComponentModel

Namespace HelperClasses
    ''' <summary>Field Creation Class for entity ContactlocationsEntity</summary>
    Public Class ContactlocationsFields
        ''' <summary>Creates a new ContactlocationsFields instance</summary>
        Public Sub New()
        End Sub
        ''' <summary>
        ''' No field object is kept here; each read of this or any sibling property calls the
        ''' factory again.
        ''' </summary>
        Public Shared ReadOnly Property Contact as EntityField2
            Get
                return EntityFieldFactory.Create(ContactlocationsFieldIndex.Contact)
            End Get
        End Property
        
        Public Shared ReadOnly Property Updatetimestamp as EntityField2
            Get
                return EntityFieldFactory.Create(ContactlocationsFieldIndex.Updatetimestamp)
            End Get
        End Property
        
        Public Shared ReadOnly Property Createtimestamp as EntityField2
            Get
                return EntityFieldFactory.Create(ContactlocationsFieldIndex.Createtimestamp)
            End Get
        End Property
        
        Public Shared ReadOnly Property Area as EntityField2
            Get
                return EntityFieldFactory.Create(ContactlocationsFieldIndex.Area)
            End Get
        End Property
        
    End Class
End Namespace
