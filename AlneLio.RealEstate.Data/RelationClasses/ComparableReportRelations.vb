Imports System
Imports System.Collections.Generic

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: ComparableReport. </summary>
	Public Class ComparableReportRelations
		Inherits ReportRelations
		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Gets all relations of the ComparableReportEntity as a list of IEntityRelation objects.</summary>
		''' <returns>a list of IEntityRelation objects</returns>
		Public Overrides Function GetAllRelations() As System.Collections.Generic.List(Of IEntityRelation)
			' ComparableReport declares no relations of its own, so the list is exactly what
			' ReportRelations returns.
			Dim toReturn As System.Collections.Generic.List(Of IEntityRelation) = MyBase.GetAllRelations()

			Return toReturn
		End Function

#Region "Class Property Declarations"

		''' <summary>Returns the relation object related to the subtype with the name specified.</summary>
		''' <param name="subTypeEntityName">name of the subtype</param>
		''' <returns>relation which makes the subtype a subtype of this entity, or Nothing if none</returns>
		Public Overrides Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' No subtype is defined, so every name, including Nothing, yields Nothing.
			Return Nothing
		End Function

		''' <summary>Returns the relation object which makes this entity a subtype of its supertype.</summary>
		''' <returns>relation to the supertype, or Nothing if none</returns>
		Public Overrides Function GetSuperTypeRelation() As IEntityRelation
			' Callers get Nothing here, so code walking up from ComparableReport must handle a
			' missing supertype relation.
			Return Nothing
		End Function

#End Region

#Region "Included Code"

#End Region

	End Class
End Namespace
