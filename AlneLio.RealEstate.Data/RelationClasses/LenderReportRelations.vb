Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace RelationClasses
	''' <summary>Implements the relations factory for the entity: LenderReport. </summary>
	Public Class LenderReportRelations
		Inherits ReportRelations
		'__LLBLGENPRO_USER_CODE_REGION_START ClassMembers
		 '__LLBLGENPRO_USER_CODE_REGION_END
		''' <summary>CTor</summary>
		Public Sub New()
			MyBase.New()
		End Sub
        ''' <summary>Gets all relations of the LenderReportEntity as a list of IEntityRelation objects.</summary>
        ''' <returns>a list of IEntityRelation objects</returns>
        Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
            ' Adds nothing of its own. The list is exactly the Report relations, so a LenderReport
            ' has no joins beyond those of a Report.
            Dim relations As List(Of IEntityRelation) = MyBase.GetAllRelations()

            Return relations
        End Function

		'__LLBLGENPRO_USER_CODE_REGION_START CustomRelations
		 '__LLBLGENPRO_USER_CODE_REGION_END
		#Region "Class Property Declarations"

		#End Region

		#Region "Inheritance meta-data relation"
		''' <summary>Creates the relation object between the subtype entity and the supertype entity of the inheritance hierarchy.</summary>
		''' <returns>The relation between the subtype and the supertype entity of this inheritance hierarchy.</returns>
		Public Overrides Function GetSubTypeRelation(subTypeEntityName As String) As IEntityRelation
			' There are no subtypes below LenderReport, so every name yields Nothing.
			Return Nothing
		End Function
		''' <summary>Creates the relation object between the supertype entity and the subtype entity of the inheritance hierarchy.</summary>
		''' <returns>The relation between the supertype and the subtype entity of this inheritance hierarchy.</returns>
		Public Overrides Function GetSuperTypeRelation() As IEntityRelation
			Return Nothing
		End Function
		#End Region

	End Class


	End Namespace
