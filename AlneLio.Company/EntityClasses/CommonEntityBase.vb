Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	''' <summary>
	''' Shared base of CustomerEntity and ModuleEntity. It is MustInherit, so it is only ever
	''' created through a subclass.
	''' </summary>
	<Serializable()> _
	Public MustInherit Class CommonEntityBase
		Inherits EntityBase2

		''' <summary> CTor</summary>
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary> CTor</summary>
		Public Sub New(ByVal name As String)
			MyBase.New(name)
		End Sub

		''' <summary> Initializes a new instance of the <see cref="CommonEntityBase"/> class.</summary>
		''' <param name="info">The serialization info.</param>
		''' <param name="context">The context.</param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

	End Class
End Namespace
