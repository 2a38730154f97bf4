' Defines serializable entity collections on top of the ORM base classes: one untyped and one
' limited to a single entity class. Each constructor only forwards its arguments to the base
' class, which does all the work.
Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Data.SqlTypes
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses
    <Serializable()>
    Public Class EntityCollection
        Inherits EntityCollectionNonGeneric
        Public Sub New()
        End Sub

        Public Sub New(ByVal entityFactoryToUse As IEntityFactory2)
            MyBase.New(entityFactoryToUse)
        End Sub

        ''' <summary>
        ''' Private, so only the serialization runtime can reach it when it rebuilds a collection.
        ''' </summary>
        Private Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Public Class EntityCollection(Of TEntity As {EntityBase2, IEntity2})
        Inherits EntityCollectionBase2(Of TEntity)
        Public Sub New()
            ' The cast selects the factory overload, because a bare Nothing would match both the
            ' factory and the list constructors.
            MyBase.New(CType(Nothing, IEntityFactory2))
        End Sub

        Public Sub New(ByVal entityFactoryToUse As IEntityFactory2)
            MyBase.New(entityFactoryToUse)
        End Sub

        Public Sub New(ByVal initialContents As IList(Of TEntity))
            MyBase.New(initialContents)
        End Sub

        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
End Namespace
