Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Namespace RelationClasses

	''' <summary>Implements the relations factory for the entity: User. </summary>
	Public Class UserRelations


	    Public Overridable Function GetAllRelations() As List(Of IEntityRelation)
	        ' User is not part of a hierarchy, so the list starts empty and holds only the three
	        ' one-to-many relations defined below.
	        Dim toReturn As List(Of IEntityRelation) = New List(Of IEntityRelation)()

			toReturn.Add(Me.EmailaccountEntityUsingUser)
			toReturn.Add(Me.LayoutEntityUsingUser)
			toReturn.Add(Me.UserpermissionEntityUsingUser)

			Return toReturn
		End Function


		''' <summary>Returns a new IEntityRelation object, between UserEntity and EmailaccountEntity over the 1:n relation they have, using the relation between the fields: User.Userid - Emailaccount.User</summary>
		Public Overridable ReadOnly Property EmailaccountEntityUsingUser() As IEntityRelation
			Get
				' True marks User as the primary-key side. The string names the collection field
				' on User and must match it exactly.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Emailaccount", True)
				relation.AddEntityFieldPair(UserFields.Userid, EmailaccountFields.User)

				Dim pkInheritanceInfo As InheritanceInfo = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("UserEntity", True)
				Dim fkInheritanceInfo As InheritanceInfo = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmailaccountEntity", False)
				relation.InheritanceInfoPkSideEntity = pkInheritanceInfo
				relation.InheritanceInfoFkSideEntity = fkInheritanceInfo
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between UserEntity and LayoutEntity over the 1:n relation they have, using the relation between the fields: User.Userid - Layout.User</summary>
		Public Overridable ReadOnly Property LayoutEntityUsingUser() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Layout", True)
				relation.AddEntityFieldPair(UserFields.Userid, LayoutFields.User)

				Dim pkInheritanceInfo As InheritanceInfo = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("UserEntity", True)
				Dim fkInheritanceInfo As InheritanceInfo = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("LayoutEntity", False)
				relation.InheritanceInfoPkSideEntity = pkInheritanceInfo
				relation.InheritanceInfoFkSideEntity = fkInheritanceInfo
				Return relation
			End Get
		End Property

		''' <summary>Returns a new IEntityRelation object, between UserEntity and UserpermissionEntity over the 1:n relation they have, using the relation between the fields: User.Userid - Userpermission.User</summary>
		Public Overridable ReadOnly Property UserpermissionEntityUsingUser() As IEntityRelation
			Get
				' This is the mirror of UserpermissionRelations.UserEntityUsingUser: the same
				' field pair in the same order, with the primary key and the True flag on User
				' here. Keep the two in step when either field changes.
				Dim relation As IEntityRelation = New EntityRelation(SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany, "Userpermission", True)
				relation.AddEntityFieldPair(UserFields.Userid, UserpermissionFields.User)

				Dim pkInheritanceInfo As InheritanceInfo = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("UserEntity", True)
				Dim fkInheritanceInfo As InheritanceInfo = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("UserpermissionEntity", False)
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
			' User is not a subtype, so no supertype join is added when it is fetched.
			Return Nothing
		End Function

	End Class
End Namespace
