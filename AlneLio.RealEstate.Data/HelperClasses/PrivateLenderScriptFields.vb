' Provides the private lender script entity's fields as shared read-only properties, each
' returning the EntityField2 that EntityFieldFactory.Create builds from one
' PrivateLenderScriptFieldIndex member. The class holds no state and caches nothing, so properties
' can be read in any order and each read calls the factory anew.
Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace HelperClasses

    ''' <summary>
    ''' Field Creation Class for entity PrivateLenderScriptEntity
    ''' </summary>
    Public Class PrivateLenderScriptFields

        ''' <summary>
        ''' This class has the same eight property names as the owner-finance buyer script fields,
        ''' but the index type differs, so a field taken from here is built from the private lender
        ''' script index and never the buyer script one.
        ''' </summary>
        Public Shared ReadOnly Property Scriptid() As EntityField2
            Get
                Return EntityFieldFactory.Create(PrivateLenderScriptFieldIndex.Scriptid)
            End Get
        End Property 

        Public Shared ReadOnly Property Scriptname() As EntityField2
            Get
                Return EntityFieldFactory.Create(PrivateLenderScriptFieldIndex.Scriptname)
            End Get
        End Property 

        Public Shared ReadOnly Property Createtimestamp() As EntityField2
            Get
                Return EntityFieldFactory.Create(PrivateLenderScriptFieldIndex.Createtimestamp)
            End Get
        End Property 

        Public Shared ReadOnly Property Updatetimestamp() As EntityField2
            Get
                Return EntityFieldFactory.Create(PrivateLenderScriptFieldIndex.Updatetimestamp)
            End Get
        End Property 

        Public Shared ReadOnly Property Createuser() As EntityField2
            Get
                Return EntityFieldFactory.Create(PrivateLenderScriptFieldIndex.Createuser)
            End Get
        End Property 

        Public Shared ReadOnly Property Updateuser() As EntityField2
            Get
                Return EntityFieldFactory.Create(PrivateLenderScriptFieldIndex.Updateuser)
            End Get
        End Property 

        Public Shared ReadOnly Property Category() As EntityField2
            Get
                Return EntityFieldFactory.Create(PrivateLenderScriptFieldIndex.Category)
            End Get
        End Property 

        ''' <summary>
        ''' Discriminator closes the list, and a new PrivateLenderScriptFieldIndex member needs a
        ''' matching property added here in the same shape.
        ''' </summary>
        Public Shared ReadOnly Property Discriminator() As EntityField2
            Get
                Return EntityFieldFactory.Create(PrivateLenderScriptFieldIndex.Discriminator)
            End Get
        End Property 


    End Class

End Namespace
