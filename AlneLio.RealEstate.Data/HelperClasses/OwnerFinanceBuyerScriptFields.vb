' Exposes the fields of the owner-finance buyer script entity as shared read-only EntityField2
' properties, each built on demand by passing an OwnerFinanceBuyerScriptFieldIndex member to
' EntityFieldFactory.Create. The property set matches the private lender script field class name
' for name. Each getter indexes its own enum, though, so the two classes are not interchangeable.
Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace HelperClasses

    ''' <summary>
    ''' Field Creation Class for entity OwnerFinanceBuyerScriptEntity
    ''' </summary>
    Public Class OwnerFinanceBuyerScriptFields

        ''' <summary>
        ''' There is no backing field, so nothing needs to be reset or initialised before the first
        ''' read.
        ''' </summary>
        Public Shared ReadOnly Property Scriptid() As EntityField2
            Get
                Return EntityFieldFactory.Create(OwnerFinanceBuyerScriptFieldIndex.Scriptid)
            End Get
        End Property 

        Public Shared ReadOnly Property Scriptname() As EntityField2
            Get
                Return EntityFieldFactory.Create(OwnerFinanceBuyerScriptFieldIndex.Scriptname)
            End Get
        End Property 

        Public Shared ReadOnly Property Createtimestamp() As EntityField2
            Get
                Return EntityFieldFactory.Create(OwnerFinanceBuyerScriptFieldIndex.Createtimestamp)
            End Get
        End Property 

        Public Shared ReadOnly Property Updatetimestamp() As EntityField2
            Get
                Return EntityFieldFactory.Create(OwnerFinanceBuyerScriptFieldIndex.Updatetimestamp)
            End Get
        End Property 

        Public Shared ReadOnly Property Createuser() As EntityField2
            Get
                Return EntityFieldFactory.Create(OwnerFinanceBuyerScriptFieldIndex.Createuser)
            End Get
        End Property 

        Public Shared ReadOnly Property Updateuser() As EntityField2
            Get
                Return EntityFieldFactory.Create(OwnerFinanceBuyerScriptFieldIndex.Updateuser)
            End Get
        End Property 

        ''' <summary>
        ''' Category follows the audit fields rather than sitting beside Scriptname, but its
        ''' position has no effect, since the field returned depends only on the index member named
        ''' here.
        ''' </summary>
        Public Shared ReadOnly Property Category() As EntityField2
            Get
                Return EntityFieldFactory.Create(OwnerFinanceBuyerScriptFieldIndex.Category)
            End Get
        End Property 

        Public Shared ReadOnly Property Discriminator() As EntityField2
            Get
                Return EntityFieldFactory.Create(OwnerFinanceBuyerScriptFieldIndex.Discriminator)
            End Get
        End Property 


    End Class

End Namespace
