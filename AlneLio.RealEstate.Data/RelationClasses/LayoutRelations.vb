Imports System
Imports System.Collections.Generic

Imports SD.LLBLGen.Pro.ORMSupportClasses



Imports AlneLio.RealEstate.Data.HelperClasses

Namespace RelationClasses
	''' <summary>
	''' Implements the relations factory for the entity: Layout. </summary>
	Public Class LayoutRelations
		''' <summary>
		''' Creates and returns all relations of the entity
		''' </summary>
		''' <returns> A List with implementations of the IEntityRelation interface</returns>
		Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
			' Only the user relation is returned, in a new list on every call.
			Dim toReturn As New List(Of IEntityRelation)()
			toReturn.Add(Me.UserEntityUsingUser)
			Return toReturn
		End Function


#Region "Class Property Declarations"
		''' <summary>
		''' The one to many relation object Layout.User - User.Userid
		''' </summary>
		Public Overridable ReadOnly Property UserEntityUsingUser() As IEntityRelation
			Get
				' Many layouts can belong to one user. False because Layout holds the foreign key
				' User, and "User_" is used as written.
				Dim toReturn As New EntityRelation(RelationType.ManyToOne, "User_", False)
				' User.Userid is the key side, and Layout.User holds the reference to it.
				toReturn.AddEntityFieldPair(UserFields.Userid, LayoutFields.User)

				toReturn.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("UserEntity", False)
				' True marks Layout as the entity these relations start from.
				toReturn.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LayoutEntity", True)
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
