Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: ComparableChart. </summary>
	Public Class ComparableChartRelations
		Inherits ChartRelations

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub
	
		''' <summary>Gets all relations of the ComparableChartEntity as a list of IEntityRelation objects.</summary>
		''' <returns>a list of IEntityRelation objects</returns>
		Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			' ComparableChart adds nothing, so the list is the empty one from ChartRelations.
			Dim toReturn As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation) = MyBase.GetAllRelations()
			Return toReturn
		End Function

	
		''' <summary>Returns a new Relation which represents a subtype link, descending downward in the hierarchy. </summary>
		''' <returns></returns>
		Public Overrides Function GetSubTypeRelation(ByVal subTypeEntityName As String) As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			' No subtypes are mapped, so every name returns Nothing.
			Select Case subTypeEntityName
			Case Else
				Return Nothing
			End Select
		End Function
		''' <summary>Returns a new Relation which represents a supertype link, pointing upward in the hierarchy. </summary>
		''' <returns></returns>
		Public Overrides Function GetSuperTypeRelation() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			' No supertype link is reported, although the class derives from ChartRelations.
			Return Nothing
		End Function
	End Class
End Namespace
