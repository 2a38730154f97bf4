Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace RelationClasses

	''' <summary>Implements the relations factory for the entity: Userpermission. </summary>
	Public Class UserpermissionRelations


	    Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
	        ' This entity has no supertype, so the list starts empty and holds only the link to
	        ' User.
	        Dim toReturn As List(Of IEntityRelation) = New List(Of IEntityRelation)()

			toReturn.Add(Me.UserEntityUsingUser)

			Return toReturn
		End Function


		''' <summary>Returns a new IEntityRelation object, between UserpermissionEntity and UserEntity over the m:1 relation they have, using the relation between the fields: Userpermission.User - User.Userid</summary>
		Public Overridable ReadOnly Property UserEntityUsingUser() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne, "User_", False)
				' User.Userid is the primary key and comes first.
				' UserRelations.UserpermissionEntityUsingUser pairs the same two fields from the
				' other end, so change both together.
				relation.AddEntityFieldPair(UserFields.Userid, UserpermissionFields.User)

				Dim pkInheritanceInfo As InheritanceInfo = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("UserEntity", False)
				Dim fkInheritanceInfo As InheritanceInfo = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("UserpermissionEntity", True)
				relation.InheritanceInfoPkSideEntity = pkInheritanceInfo
				relation.InheritanceInfoFkSideEntity = fkInheritanceInfo
				Return relation
			End Get
		End Property


		''' <summary>NotSupported</summary>
		Public Overridable Function GetSubTypeRelation(subTypeEntityName As String) As IEntityRelation
			Return Nothing
		End Function
		''' <summary>NotSupported.</summary>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function

	End Class
End Namespace
