Imports System
Imports System.Collections.Generic

Imports SD.LLBLGen.Pro.ORMSupportClasses



Imports AlneLio.RealEstate.Data.HelperClasses

Namespace RelationClasses
	''' <summary>
	''' Implements the relations factory for the entity: Investment. </summary>
	Public Class InvestmentRelations
		''' <summary>
		''' Creates and returns all relations of the entity
		''' </summary>
		''' <returns> A List with implementations of the IEntityRelation interface</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' A new list and a new relation object are built on every call, so a caller can change
			' the result without affecting later calls.
			Dim toReturn As New List(Of IEntityRelation)()
			toReturn.Add(Me.LenderEntityUsingPrivatelender)
			Return toReturn
		End Function


#Region "Class Property Declarations"
		''' <summary>
		''' The one to many relation object Investment.Privatelender - Lender.Lenderid
		''' </summary>
		Public Overridable ReadOnly Property LenderEntityUsingPrivatelender() As IEntityRelation
			Get
				' Many investments can point at one lender. False matches the Investment side
				' holding the foreign key Privatelender.
				Dim toReturn As New EntityRelation(RelationType.ManyToOne, "Lender", False)
				' The primary-key field comes first and the foreign-key field second, in the same
				' order as the PK side and FK side inheritance info set below.
				toReturn.AddEntityFieldPair(LenderFields.Lenderid, InvestmentFields.Privatelender)

				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LenderEntity", False)
				' True marks the entity these relations start from; only the Investment side gets
				' it.
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("InvestmentEntity", True)
				Return toReturn
			End Get
		End Property

#End Region

		''' <summary> CTor</summary>
		Public Sub New()
		End Sub

#Region "Subtype relations"

		''' <summary> Gets a sub type relation based on the entityName specified. Used by Server to traverse an entity inheritance hierarchy </summary>
		''' <param name="subTypeEntityName">Name of the sub type entity name.</param>
		''' <returns>the IEntityRelation to the sub type, or null if not found</returns>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' Returns Nothing for any name, including an empty name or Nothing.
			Return Nothing
		End Function

		''' <summary> Gets the super type relation, if this entity is a subtype in an inheritance structure. </summary>
		''' <returns>IEntityRelation instance or Nothing if it wasn't found</returns>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function
#End Region

	End Class
End Namespace
