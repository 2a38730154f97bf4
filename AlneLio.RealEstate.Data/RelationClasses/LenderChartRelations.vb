Imports System
Imports System.Collections.Generic

Imports SD.LLBLGen.Pro.ORMSupportClasses


Namespace RelationClasses
	''' <summary>
	''' Implements the relations factory for the entity: LenderChart. </summary>
	Public Class LenderChartRelations
		Inherits ChartRelations
		''' <summary>
		''' Creates and returns all relations of the entity
		''' </summary>
		''' <returns> A List with implementations of the IEntityRelation interface</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' Adds nothing to the list ChartRelations returns, since this class declares no
			' relations of its own.
			Dim toReturn As List(Of IEntityRelation) = MyBase.GetAllRelations()
			Return toReturn
		End Function

		''' <summary> CTor</summary>
		Public Sub New()
		End Sub

#Region "Subtype relations"

		''' <summary> Gets a sub type relation based on the entityName specified. Used by Server to traverse an entity inheritance hierarchy </summary>
		''' <param name="subTypeEntityName">Name of the sub type entity name.</param>
		''' <returns>the IEntityRelation to the sub type, or null if not found</returns>
		Public Overrides Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' Returns Nothing for any name, replacing the ChartRelations result.
			Return Nothing
		End Function

		''' <summary> Gets the super type relation, if this entity is a subtype in an inheritance structure. </summary>
		''' <returns>IEntityRelation instance or Nothing if it wasn't found</returns>
		Public Overrides Function GetSuperTypeRelation() As IEntityRelation
			' Returns Nothing here as well, not the ChartRelations result.
			Return Nothing
		End Function
#End Region

	End Class
End Namespace
