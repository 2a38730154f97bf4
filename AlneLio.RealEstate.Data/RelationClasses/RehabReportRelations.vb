Imports System
Imports System.Collections.Generic


Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses


Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: RehabReport. </summary>
	Public Class RehabReportRelations
		Inherits ReportRelations

		''' <summary>CTor</summary>
		Public Sub New()
		End Sub

		''' <summary>Creates and returns all EntityRelation objects which have an PK-FK relationship between the entities: . </summary>
		Public Overrides Function [GetAllRelations]() As List(Of IEntityRelation)
			' Nothing is added here, so the list is exactly what ReportRelations gives.
			Dim toReturn As List(Of IEntityRelation) = MyBase.GetAllRelations()
			Return toReturn
		End Function

		''' <summary>Returns a new IEntityRelation object, between RehabReportEntity and the specified entity. The IEntityRelation object contains how the relation from RehabReportEntity to a subtype of RehabReport must be established using the PredicateExpression path.</summary>
		''' <param name="subTypeEntityName">Entityname the relation has to be made with. Using RehabReportEntity, a subtype of RehabReport has to be specified. </param>
		Public Overrides Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' Always Nothing, whatever name is passed; the base version is not consulted.
			Return Nothing
		End Function

		''' <summary>Returns a new IEntityRelation object, with is a relation from RehabReportEntity to the SuperTypes they inherit from.</summary>
		Public Overrides Function GetSuperTypeRelation() As IEntityRelation
			' Always Nothing, even though this class derives from ReportRelations.
			Return Nothing
		End Function

	End Class
End Namespace
