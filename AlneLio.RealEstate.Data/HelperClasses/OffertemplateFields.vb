' Gives shared, read-only access to the fields of the offer template entity. Each getter passes
' one OffertemplateFieldIndex member to EntityFieldFactory.Create and returns the EntityField2 it
' produces. No state is shared between the properties and no result is cached, so any property can
' be read at any time, in any order.
Imports System
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace HelperClasses

    ''' <summary>
    ''' Field Creation Class for entity OffertemplateEntity
    ''' </summary>
    Public Class OffertemplateFields

        ''' <summary>
        ''' Templateid goes through the factory on every access like the rest, and the index member
        ''' alone decides which field comes back.
        ''' </summary>
        Public Shared ReadOnly Property Templateid() As EntityField2
            Get
                Return EntityFieldFactory.Create(OffertemplateFieldIndex.Templateid)
            End Get
        End Property 

        Public Shared ReadOnly Property Name() As EntityField2
            Get
                Return EntityFieldFactory.Create(OffertemplateFieldIndex.Name)
            End Get
        End Property 

        Public Shared ReadOnly Property Description() As EntityField2
            Get
                Return EntityFieldFactory.Create(OffertemplateFieldIndex.Description)
            End Get
        End Property 

        Public Shared ReadOnly Property Templatetype() As EntityField2
            Get
                Return EntityFieldFactory.Create(OffertemplateFieldIndex.Templatetype)
            End Get
        End Property 

        Public Shared ReadOnly Property Createtimestamp() As EntityField2
            Get
                Return EntityFieldFactory.Create(OffertemplateFieldIndex.Createtimestamp)
            End Get
        End Property 

        Public Shared ReadOnly Property Updatetimestamp() As EntityField2
            Get
                Return EntityFieldFactory.Create(OffertemplateFieldIndex.Updatetimestamp)
            End Get
        End Property 

        Public Shared ReadOnly Property Createuser() As EntityField2
            Get
                Return EntityFieldFactory.Create(OffertemplateFieldIndex.Createuser)
            End Get
        End Property 

        Public Shared ReadOnly Property Updateuser() As EntityField2
            Get
                Return EntityFieldFactory.Create(OffertemplateFieldIndex.Updateuser)
            End Get
        End Property 

        ''' <summary>
        ''' Descriminator is spelled the same in the property and in the OffertemplateFieldIndex
        ''' member it passes, so renaming either one requires renaming the other, or this call will
        ''' no longer compile.
        ''' </summary>
        Public Shared ReadOnly Property Descriminator() As EntityField2
            Get
                Return EntityFieldFactory.Create(OffertemplateFieldIndex.Descriminator)
            End Get
        End Property 


    End Class

End Namespace
