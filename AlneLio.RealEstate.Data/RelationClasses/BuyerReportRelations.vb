Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: BuyerReport. </summary>
	Public Class BuyerReportRelations
		Inherits ReportRelations

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub
	
		''' <summary>Gets all relations of the BuyerReportEntity as a list of IEntityRelation objects.</summary>
		''' <returns>a list of IEntityRelation objects</returns>
		Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			' BuyerReport adds no relations of its own, so the list is exactly what
			' ReportRelations returns.
			Dim toReturn As System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation) = MyBase.GetAllRelations()
			Return toReturn
		End Function

		''' <summary>Returns a new Relation which represents a subtype link, descending downward in the hierarchy. </summary>
		''' <returns></returns>
		Public Overrides Function GetSubTypeRelation(ByVal subTypeEntityName As String) As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			' No subtypes are mapped, so every name, including Nothing, returns Nothing.
			Select Case subTypeEntityName
			Case Else
				Return Nothing
			End Select
		End Function
		''' <summary>Returns a new Relation which represents a supertype link, pointing upward in the hierarchy. </summary>
		''' <returns></returns>
		Public Overrides Function GetSuperTypeRelation() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation
			' No supertype link is reported, even though the class derives from ReportRelations.
			Return Nothing
		End Function
	End Class
End Namespace
