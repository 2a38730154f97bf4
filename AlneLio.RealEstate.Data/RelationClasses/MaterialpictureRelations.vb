' Defines the one relation of the Materialpicture entity, a many-to-one link from a picture to its
' material, and returns it through GetAllRelations.
Imports System
Imports System.Collections.Generic
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses

Namespace RelationClasses
	''' <summary>
	''' Implements the relations factory for the entity: Materialpicture.<br/><br/>
	''' </summary>
	Public Class MaterialpictureRelations
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			Dim toReturn As New List(Of IEntityRelation)()
			toReturn.Add(Me.MaterialEntityUsingMaterial)
			Return toReturn
		End Function

		Public Overridable ReadOnly Property MaterialEntityUsingMaterial() As IEntityRelation
			Get
				' Many pictures may share one material. The picture is the foreign key side, so
				' the material's key leads the pair, and a picture with Material 8 joins the
				' material whose Materialid is 8.
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "Material_", False)

				relation.AddEntityFieldPair(MaterialFields.Materialid, MaterialpictureFields.Material)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MaterialEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("MaterialpictureEntity", True)
				Return relation
			End Get
		End Property

		''' <summary>
		''' Returns Nothing for any name.
		''' </summary>
		Public Overridable Function GetSubTypeRelation(subTypeEntityName As String) As IEntityRelation
			Return Nothing
		End Function

		''' <summary>
		''' Returns Nothing, so the entity has no super-type relation here.
		''' </summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function
	End Class
End Namespace
