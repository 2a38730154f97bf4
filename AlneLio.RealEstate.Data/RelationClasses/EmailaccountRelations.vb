Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.RelationClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: Emailaccount. </summary>
	Public Class EmailaccountRelations

		''' <summary>
		''' The only relation is to the owning user. The list is new on each call, so adding to it
		''' does not change later results.
		''' </summary>
		Public Overridable Function GetAllRelations() As System.Collections.Generic.List(Of IEntityRelation)

			Dim toReturn As List(Of IEntityRelation) = New List(Of IEntityRelation)
			toReturn.Add(Me.UserEntityUsingUser)
			Return toReturn

		End Function


	#Region "Class Property Declarations"


		''' <summary>Returns a new IEntityRelation object, between EmailaccountEntity and UserEntity over the m:1 relation they have, using the relation between the fields:
		''' Emailaccount.User - User_.Userid (m:1)
		''' </summary>
		''' <returns></returns>
		Public Overridable ReadOnly Property UserEntityUsingUser() As IEntityRelation
			Get
				Dim relation As IEntityRelation = New EntityRelation(RelationType.ManyToOne, "User_", False)
				' Many accounts can point at one user through Emailaccount.User. The primary key
				' field is listed first, as in every pair here. True on the FK-side inheritance
				' info marks Emailaccount as the entity the relation starts from.
				relation.AddEntityFieldPair(UserFields.Userid, EmailaccountFields.User)
				relation.InheritanceInfoPkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("UserEntity", False)
				relation.InheritanceInfoFkSideEntity = InheritanceInfoProviderSingleton.GetInstance().GetInheritanceInfo("EmailaccountEntity", True)
				Return relation
			End Get
		End Property


		' __LLBLGENPRO_USER_CODE_REGION_START CustomEmailaccountRelations
		' __LLBLGENPRO_USER_CODE_REGION_END
	#End Region
	#Region "Inherited Relations"

		''' <summary>Returns a new IEntityRelation object, for relationship(s) with related sub-types</summary>
		''' <param name="subTypeEntityName">Name of the sub type entity to get the relation to - if empty all relations are returned</param>
		''' <returns>Empty set if not supported</returns>
		Public Overridable Function GetSubTypeRelation(ByVal subTypeEntityName As String) As IEntityRelation
			' __LLBLGENPRO_USER_CODE_REGION_START GetSubTypeRelation
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return Nothing
		End Function

		''' <summary>Returns a new IEntityRelation object, which contains the relation to the the super-type of this sub-type in the entity inheritance scheme.</summary>
		''' <returns>Null if not supported</returns>
		Public Overridable Function GetSuperTypeRelation() As IEntityRelation
			' __LLBLGENPRO_USER_CODE_REGION_START GetSuperTypeRelation
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return Nothing
		End Function

	#End Region
	#Region "ResultsetFields"

	#End Region

	End Class
End Namespace
