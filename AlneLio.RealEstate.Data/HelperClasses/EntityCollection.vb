Imports SD.LLBLGen.Pro.ORMSupportClasses

namespace HelperClasses
	''' <summary>
	''' Supertype of the normal or typed EntityCollection
	''' </summary>
	<Serializable()> _
	public Class EntityCollection
		Inherits EntityCollectionNonGeneric
		''' <summary>CTor. The collection is build for use with figured out for itself what it is going to hold.</summary>
		Public Sub New()
			MyBase.New()
		End Sub
		''' <summary>CTor. The collection is build for use with the given entityFactory.</summary>
		''' <param name="entityFactoryToUse">the factory to use in this collection.</param>
		Public Sub New(entityFactoryToUse as IEntityFactory2)
			MyBase.New(entityFactoryToUse)
		End Sub
		''' <summary>CTor. Used for deserialization</summary>
		Private Sub New(info as				System.Runtime.Serialization.SerializationInfo, context as				System.Runtime.Serialization.StreamingContext)
			' Private is enough here. The serialization formatter finds this (SerializationInfo,
			' StreamingContext) constructor by reflection, and the Serializable attribute on the
			' class is also needed for it to be used.
			MyBase.New(info, context)
		End Sub
	End Class

	''' <summary>
	''' Strongly typed generic supertype of typed EntityCollection
	''' </summary>
	''' <typeparam name="TEntity">Type of the containing entity</typeparam>
	<Serializable()> _
	public Class EntityCollection(Of TEntity As {EntityBase2, IEntity2})
		Inherits EntityCollectionBase2(Of TEntity)
		''' <summary>CTor. The collection is build for use with figured out for itself what it is going to hold.</summary>
		Public Sub New()
			' The CType selects the overload taking an IEntityFactory2. A bare Nothing would match
			' both that overload and the IList(Of TEntity) one, and the call would not compile as
			' ambiguous.
			MyBase.New(CType(Nothing, IEntityFactory2))
		End Sub
		''' <summary>CTor. The collection is build for use with the given entityFactory.</summary>
		''' <param name="entityFactoryToUse">the factory to use in this collection.</param>
		Public Sub New(entityFactoryToUse As IEntityFactory2)
			MyBase.New(entityFactoryToUse)
		End Sub
		''' <summary>CTor for framework internals only. Don;t use in your code!</summary>
		Public Sub New(ByVal initialContents As Global.System.Collections.Generic.IList(Of TEntity))
			MyBase.New(initialContents)
		End Sub
		''' <summary>CTor. Used for deserialization</summary>
		Public Sub New(info as				System.Runtime.Serialization.SerializationInfo, context as				System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
	End Class
End Namespace
