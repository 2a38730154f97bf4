Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: Chart. </summary>
	Public Class ChartRelations
		Implements SD.LLBLGen.Pro.ORMSupportClasses.IRelationFactory

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub
	
		''' <summary>Gets all relations of the ChartEntity as a list of IEntityRelation objects.</summary>
		''' <returns>a list of IEntityRelation objects</returns>
		Public Overridable Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation) Implements SD.LLBLGen.Pro.ORMSupportClasses.IRelationFactory.GetAllRelations
			' Chart has no relations. A new empty list is returned on each call, so subclasses can
			' append to it without sharing state.
			Return New System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)()
		End Function

		''' <summary>Returns a new Relation which represents a subtype link, descending downward in the hierarchy. </summary>
		''' <returns></returns>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation Implements SD.LLBLGen.Pro.ORMSupportClasses.IRelationFactory.GetSubTypeRelation
			' No subtypes are mapped, so any name, including Nothing, returns Nothing.
			Select Case subTypeEntityName
			Case Else
				Return Nothing
			End Select
		End Function
		''' <summary>Returns a new Relation which represents a supertype link, pointing upward in the hierarchy. </summary>
		''' <returns></returns>
		Public Overridable Function GetSuperTypeRelation() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation Implements SD.LLBLGen.Pro.ORMSupportClasses.IRelationFactory.GetSuperTypeRelation
			' Chart is a root entity, so there is no supertype link.
			Return Nothing
		End Function
	End Class
End Namespace
